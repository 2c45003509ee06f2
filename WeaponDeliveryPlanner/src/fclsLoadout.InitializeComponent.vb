#Region " fclsLoadout "

Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6, DataGridViewCellStyle7, DataGridViewCellStyle8, DataGridViewCellStyle9, DataGridViewCellStyle10, DataGridViewCellStyle11, DataGridViewCellStyle12, DataGridViewCellStyle13, DataGridViewCellStyle14, DataGridViewCellStyle15, DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle12 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle13 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fclsLoadout))
        Me.dgvLoadOut = New System.Windows.Forms.DataGridView
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QTY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.lblLoadout = New System.Windows.Forms.Label
        Me.lblAircraft = New System.Windows.Forms.Label
        Me.lblHpt9 = New System.Windows.Forms.Label
        Me.lblHpt8 = New System.Windows.Forms.Label
        Me.lblHpt7 = New System.Windows.Forms.Label
        Me.lblHpt6 = New System.Windows.Forms.Label
        Me.lblHpt5 = New System.Windows.Forms.Label
        Me.lblHpt4 = New System.Windows.Forms.Label
        Me.lblHpt2 = New System.Windows.Forms.Label
        Me.lblHpt1 = New System.Windows.Forms.Label
        Me.lblHpt3 = New System.Windows.Forms.Label
        Me.lblWpn7 = New System.Windows.Forms.Label
        Me.lblWpn9 = New System.Windows.Forms.Label
        Me.lblWpn8 = New System.Windows.Forms.Label
        Me.lblWpn6 = New System.Windows.Forms.Label
        Me.lblWpn1 = New System.Windows.Forms.Label
        Me.lblWpn3 = New System.Windows.Forms.Label
        Me.lblWpn2 = New System.Windows.Forms.Label
        Me.lblWpn4 = New System.Windows.Forms.Label
        Me.lblWpn5 = New System.Windows.Forms.Label
        Me.lblAmount7 = New System.Windows.Forms.Label
        Me.lblAmount9 = New System.Windows.Forms.Label
        Me.lblAmount8 = New System.Windows.Forms.Label
        Me.lblAmount6 = New System.Windows.Forms.Label
        Me.lblAmount1 = New System.Windows.Forms.Label
        Me.lblAmount3 = New System.Windows.Forms.Label
        Me.lblAmount2 = New System.Windows.Forms.Label
        Me.lblAmount4 = New System.Windows.Forms.Label
        Me.lblAmount5 = New System.Windows.Forms.Label
        Me.tltPylon = New System.Windows.Forms.ToolTip(Me.components)
        Me.tltRack = New System.Windows.Forms.ToolTip(Me.components)
        Me.tltWpnID = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblEmptyWeight = New System.Windows.Forms.Label
        Me.lblEmptyW = New System.Windows.Forms.Label
        Me.lblLoadW = New System.Windows.Forms.Label
        Me.lblLoad = New System.Windows.Forms.Label
        Me.lblFuelW = New System.Windows.Forms.Label
        Me.lblFuel = New System.Windows.Forms.Label
        Me.lblGrossW = New System.Windows.Forms.Label
        Me.lblGross = New System.Windows.Forms.Label
        Me.picLoadout = New System.Windows.Forms.PictureBox
        Me.lblDragVal = New System.Windows.Forms.Label
        Me.lblDrag = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblMaxW = New System.Windows.Forms.Label
        Me.lblMax = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblAC = New System.Windows.Forms.Label
        Me.lblFLL = New System.Windows.Forms.Label
        Me.lblECM = New System.Windows.Forms.Label
        Me.lblAG = New System.Windows.Forms.Label
        Me.lblAA = New System.Windows.Forms.Label
        Me.chbTgp = New System.Windows.Forms.CheckBox
        Me.chbHTS = New System.Windows.Forms.CheckBox
        Me.lblPylon9 = New System.Windows.Forms.Label
        Me.lblPylon8 = New System.Windows.Forms.Label
        Me.lblPylon6 = New System.Windows.Forms.Label
        Me.lblPylon1 = New System.Windows.Forms.Label
        Me.lblPylon2 = New System.Windows.Forms.Label
        Me.lblPylon4 = New System.Windows.Forms.Label
        Me.lblPylon3 = New System.Windows.Forms.Label
        Me.lblPylon7 = New System.Windows.Forms.Label
        Me.lblPylon5 = New System.Windows.Forms.Label
        Me.lblRack5 = New System.Windows.Forms.Label
        Me.lblRack7 = New System.Windows.Forms.Label
        Me.lblRack3 = New System.Windows.Forms.Label
        Me.lblRack9 = New System.Windows.Forms.Label
        Me.lblRack8 = New System.Windows.Forms.Label
        Me.lblRack6 = New System.Windows.Forms.Label
        Me.lblRack1 = New System.Windows.Forms.Label
        Me.lblRack2 = New System.Windows.Forms.Label
        Me.lblRack4 = New System.Windows.Forms.Label
        Me.rbnLead = New System.Windows.Forms.RadioButton
        Me.rbnWingman = New System.Windows.Forms.RadioButton
        Me.rbnElemWingman = New System.Windows.Forms.RadioButton
        Me.rbnElemLead = New System.Windows.Forms.RadioButton
        CType(Me.dgvLoadOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLoadout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvLoadOut
        '
        Me.dgvLoadOut.AllowUserToAddRows = False
        Me.dgvLoadOut.AllowUserToDeleteRows = False
        Me.dgvLoadOut.AllowUserToResizeColumns = False
        Me.dgvLoadOut.AllowUserToResizeRows = False
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dgvLoadOut.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLoadOut.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvLoadOut.BackgroundColor = System.Drawing.Color.White
        Me.dgvLoadOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvLoadOut.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLoadOut.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvLoadOut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvLoadOut.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.QTY, Me.Column9, Me.Column8, Me.Column7, Me.Column6, Me.Column5, Me.Column4, Me.Column3, Me.Column2, Me.Column1, Me.Column10, Me.Column11})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLoadOut.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvLoadOut.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvLoadOut.GridColor = System.Drawing.Color.Black
        Me.dgvLoadOut.Location = New System.Drawing.Point(77, 370)
        Me.dgvLoadOut.MultiSelect = False
        Me.dgvLoadOut.Name = "dgvLoadOut"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLoadOut.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvLoadOut.RowHeadersWidth = 4
        Me.dgvLoadOut.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.dgvLoadOut.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvLoadOut.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvLoadOut.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvLoadOut.Size = New System.Drawing.Size(792, 205)
        Me.dgvLoadOut.TabIndex = 33
        '
        'Column0
        '
        Me.Column0.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column0.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column0.HeaderText = "Name"
        Me.Column0.MaxInputLength = 20
        Me.Column0.Name = "Column0"
        '
        'QTY
        '
        Me.QTY.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.QTY.DefaultCellStyle = DataGridViewCellStyle7
        Me.QTY.HeaderText = "QTY"
        Me.QTY.Name = "QTY"
        Me.QTY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.QTY.Width = 40
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column9.HeaderText = "9"
        Me.Column9.MaxInputLength = 1
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 50
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column8.HeaderText = "8"
        Me.Column8.MaxInputLength = 1
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 50
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column7.HeaderText = "7"
        Me.Column7.MaxInputLength = 1
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 70
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column6.HeaderText = "6"
        Me.Column6.MaxInputLength = 1
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 70
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column5.HeaderText = "5"
        Me.Column5.MaxInputLength = 1
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 150
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column4.HeaderText = "4"
        Me.Column4.MaxInputLength = 1
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 70
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column3.HeaderText = "3"
        Me.Column3.MaxInputLength = 1
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 70
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column2.HeaderText = "2"
        Me.Column2.MaxInputLength = 1
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 50
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.White
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1.HeaderText = "1"
        Me.Column1.MaxInputLength = 1
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 50
        '
        'Column10
        '
        Me.Column10.HeaderText = "WpnID"
        Me.Column10.Name = "Column10"
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Visible = False
        Me.Column10.Width = 56
        '
        'Column11
        '
        Me.Column11.HeaderText = "StoresListID"
        Me.Column11.Name = "Column11"
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Visible = False
        Me.Column11.Width = 89
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Loadout", "A-A", "A-G", "Other", "All"})
        Me.cboType.Location = New System.Drawing.Point(77, 343)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(71, 21)
        Me.cboType.TabIndex = 34
        '
        'lblLoadout
        '
        Me.lblLoadout.AutoSize = True
        Me.lblLoadout.Location = New System.Drawing.Point(77, 327)
        Me.lblLoadout.Name = "lblLoadout"
        Me.lblLoadout.Size = New System.Drawing.Size(46, 13)
        Me.lblLoadout.TabIndex = 36
        Me.lblLoadout.Text = "Loadout"
        '
        'lblAircraft
        '
        Me.lblAircraft.AutoSize = True
        Me.lblAircraft.Location = New System.Drawing.Point(12, 28)
        Me.lblAircraft.Name = "lblAircraft"
        Me.lblAircraft.Size = New System.Drawing.Size(40, 13)
        Me.lblAircraft.TabIndex = 37
        Me.lblAircraft.Text = "Aircraft"
        '
        'lblHpt9
        '
        Me.lblHpt9.AutoSize = True
        Me.lblHpt9.Location = New System.Drawing.Point(229, 236)
        Me.lblHpt9.Name = "lblHpt9"
        Me.lblHpt9.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt9.TabIndex = 38
        Me.lblHpt9.Text = "9"
        '
        'lblHpt8
        '
        Me.lblHpt8.AutoSize = True
        Me.lblHpt8.Location = New System.Drawing.Point(290, 236)
        Me.lblHpt8.Name = "lblHpt8"
        Me.lblHpt8.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt8.TabIndex = 39
        Me.lblHpt8.Text = "8"
        '
        'lblHpt7
        '
        Me.lblHpt7.AutoSize = True
        Me.lblHpt7.Location = New System.Drawing.Point(346, 236)
        Me.lblHpt7.Name = "lblHpt7"
        Me.lblHpt7.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt7.TabIndex = 40
        Me.lblHpt7.Text = "7"
        '
        'lblHpt6
        '
        Me.lblHpt6.AutoSize = True
        Me.lblHpt6.Location = New System.Drawing.Point(415, 236)
        Me.lblHpt6.Name = "lblHpt6"
        Me.lblHpt6.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt6.TabIndex = 41
        Me.lblHpt6.Text = "6"
        '
        'lblHpt5
        '
        Me.lblHpt5.AutoSize = True
        Me.lblHpt5.Location = New System.Drawing.Point(528, 236)
        Me.lblHpt5.Name = "lblHpt5"
        Me.lblHpt5.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt5.TabIndex = 42
        Me.lblHpt5.Text = "5"
        '
        'lblHpt4
        '
        Me.lblHpt4.AutoSize = True
        Me.lblHpt4.Location = New System.Drawing.Point(635, 236)
        Me.lblHpt4.Name = "lblHpt4"
        Me.lblHpt4.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt4.TabIndex = 43
        Me.lblHpt4.Text = "4"
        '
        'lblHpt2
        '
        Me.lblHpt2.AutoSize = True
        Me.lblHpt2.Location = New System.Drawing.Point(763, 236)
        Me.lblHpt2.Name = "lblHpt2"
        Me.lblHpt2.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt2.TabIndex = 44
        Me.lblHpt2.Text = "2"
        '
        'lblHpt1
        '
        Me.lblHpt1.AutoSize = True
        Me.lblHpt1.Location = New System.Drawing.Point(825, 236)
        Me.lblHpt1.Name = "lblHpt1"
        Me.lblHpt1.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt1.TabIndex = 45
        Me.lblHpt1.Text = "1"
        '
        'lblHpt3
        '
        Me.lblHpt3.AutoSize = True
        Me.lblHpt3.Location = New System.Drawing.Point(700, 236)
        Me.lblHpt3.Name = "lblHpt3"
        Me.lblHpt3.Size = New System.Drawing.Size(13, 13)
        Me.lblHpt3.TabIndex = 54
        Me.lblHpt3.Text = "3"
        '
        'lblWpn7
        '
        Me.lblWpn7.Location = New System.Drawing.Point(660, 320)
        Me.lblWpn7.Name = "lblWpn7"
        Me.lblWpn7.Size = New System.Drawing.Size(90, 13)
        Me.lblWpn7.TabIndex = 73
        Me.lblWpn7.Text = "Wpn7"
        Me.lblWpn7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn9
        '
        Me.lblWpn9.AutoSize = True
        Me.lblWpn9.Location = New System.Drawing.Point(822, 288)
        Me.lblWpn9.Name = "lblWpn9"
        Me.lblWpn9.Size = New System.Drawing.Size(36, 13)
        Me.lblWpn9.TabIndex = 72
        Me.lblWpn9.Text = "Wpn9"
        Me.lblWpn9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn8
        '
        Me.lblWpn8.Location = New System.Drawing.Point(742, 288)
        Me.lblWpn8.Name = "lblWpn8"
        Me.lblWpn8.Size = New System.Drawing.Size(55, 13)
        Me.lblWpn8.TabIndex = 71
        Me.lblWpn8.Text = "Wpn8"
        Me.lblWpn8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn6
        '
        Me.lblWpn6.Location = New System.Drawing.Point(596, 288)
        Me.lblWpn6.Name = "lblWpn6"
        Me.lblWpn6.Size = New System.Drawing.Size(90, 13)
        Me.lblWpn6.TabIndex = 70
        Me.lblWpn6.Text = "Wpn6"
        Me.lblWpn6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn1
        '
        Me.lblWpn1.AutoSize = True
        Me.lblWpn1.Location = New System.Drawing.Point(207, 288)
        Me.lblWpn1.Name = "lblWpn1"
        Me.lblWpn1.Size = New System.Drawing.Size(36, 13)
        Me.lblWpn1.TabIndex = 69
        Me.lblWpn1.Text = "Wpn1"
        Me.lblWpn1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn3
        '
        Me.lblWpn3.Location = New System.Drawing.Point(306, 320)
        Me.lblWpn3.Name = "lblWpn3"
        Me.lblWpn3.Size = New System.Drawing.Size(90, 13)
        Me.lblWpn3.TabIndex = 68
        Me.lblWpn3.Text = "Wpn3"
        Me.lblWpn3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn2
        '
        Me.lblWpn2.Location = New System.Drawing.Point(269, 288)
        Me.lblWpn2.Name = "lblWpn2"
        Me.lblWpn2.Size = New System.Drawing.Size(55, 13)
        Me.lblWpn2.TabIndex = 67
        Me.lblWpn2.Text = "Wpn2"
        Me.lblWpn2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn4
        '
        Me.lblWpn4.Location = New System.Drawing.Point(376, 288)
        Me.lblWpn4.Name = "lblWpn4"
        Me.lblWpn4.Size = New System.Drawing.Size(90, 13)
        Me.lblWpn4.TabIndex = 66
        Me.lblWpn4.Text = "Wpn4"
        Me.lblWpn4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblWpn5
        '
        Me.lblWpn5.Location = New System.Drawing.Point(488, 320)
        Me.lblWpn5.Name = "lblWpn5"
        Me.lblWpn5.Size = New System.Drawing.Size(90, 13)
        Me.lblWpn5.TabIndex = 65
        Me.lblWpn5.Text = "Wpn5"
        Me.lblWpn5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount7
        '
        Me.lblAmount7.Location = New System.Drawing.Point(690, 335)
        Me.lblAmount7.Name = "lblAmount7"
        Me.lblAmount7.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount7.TabIndex = 82
        Me.lblAmount7.Text = "Amount7"
        Me.lblAmount7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount9
        '
        Me.lblAmount9.Location = New System.Drawing.Point(833, 303)
        Me.lblAmount9.Name = "lblAmount9"
        Me.lblAmount9.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount9.TabIndex = 81
        Me.lblAmount9.Text = "Amount9"
        Me.lblAmount9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount8
        '
        Me.lblAmount8.Location = New System.Drawing.Point(755, 303)
        Me.lblAmount8.Name = "lblAmount8"
        Me.lblAmount8.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount8.TabIndex = 80
        Me.lblAmount8.Text = "Amount8"
        Me.lblAmount8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount6
        '
        Me.lblAmount6.Location = New System.Drawing.Point(627, 303)
        Me.lblAmount6.Name = "lblAmount6"
        Me.lblAmount6.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount6.TabIndex = 79
        Me.lblAmount6.Text = "Amount6"
        Me.lblAmount6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount1
        '
        Me.lblAmount1.Location = New System.Drawing.Point(221, 303)
        Me.lblAmount1.Name = "lblAmount1"
        Me.lblAmount1.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount1.TabIndex = 78
        Me.lblAmount1.Text = "Amount1"
        Me.lblAmount1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount3
        '
        Me.lblAmount3.Location = New System.Drawing.Point(337, 335)
        Me.lblAmount3.Name = "lblAmount3"
        Me.lblAmount3.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount3.TabIndex = 77
        Me.lblAmount3.Text = "Amount3"
        Me.lblAmount3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount2
        '
        Me.lblAmount2.Location = New System.Drawing.Point(282, 303)
        Me.lblAmount2.Name = "lblAmount2"
        Me.lblAmount2.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount2.TabIndex = 76
        Me.lblAmount2.Text = "Amount2"
        Me.lblAmount2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount4
        '
        Me.lblAmount4.Location = New System.Drawing.Point(405, 303)
        Me.lblAmount4.Name = "lblAmount4"
        Me.lblAmount4.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount4.TabIndex = 75
        Me.lblAmount4.Text = "Amount4"
        Me.lblAmount4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAmount5
        '
        Me.lblAmount5.Location = New System.Drawing.Point(520, 335)
        Me.lblAmount5.Name = "lblAmount5"
        Me.lblAmount5.Size = New System.Drawing.Size(29, 13)
        Me.lblAmount5.TabIndex = 74
        Me.lblAmount5.Text = "Amount5"
        Me.lblAmount5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblEmptyWeight
        '
        Me.lblEmptyWeight.AutoSize = True
        Me.lblEmptyWeight.Location = New System.Drawing.Point(875, 28)
        Me.lblEmptyWeight.Name = "lblEmptyWeight"
        Me.lblEmptyWeight.Size = New System.Drawing.Size(39, 13)
        Me.lblEmptyWeight.TabIndex = 83
        Me.lblEmptyWeight.Text = "Empty:"
        '
        'lblEmptyW
        '
        Me.lblEmptyW.Location = New System.Drawing.Point(920, 28)
        Me.lblEmptyW.Name = "lblEmptyW"
        Me.lblEmptyW.Size = New System.Drawing.Size(50, 14)
        Me.lblEmptyW.TabIndex = 84
        Me.lblEmptyW.Text = "35000"
        Me.lblEmptyW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLoadW
        '
        Me.lblLoadW.Location = New System.Drawing.Point(920, 51)
        Me.lblLoadW.Name = "lblLoadW"
        Me.lblLoadW.Size = New System.Drawing.Size(50, 14)
        Me.lblLoadW.TabIndex = 86
        Me.lblLoadW.Text = "5000"
        Me.lblLoadW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLoad
        '
        Me.lblLoad.AutoSize = True
        Me.lblLoad.Location = New System.Drawing.Point(875, 51)
        Me.lblLoad.Name = "lblLoad"
        Me.lblLoad.Size = New System.Drawing.Size(34, 13)
        Me.lblLoad.TabIndex = 85
        Me.lblLoad.Text = "Load:"
        '
        'lblFuelW
        '
        Me.lblFuelW.Location = New System.Drawing.Point(920, 75)
        Me.lblFuelW.Name = "lblFuelW"
        Me.lblFuelW.Size = New System.Drawing.Size(50, 14)
        Me.lblFuelW.TabIndex = 88
        Me.lblFuelW.Text = "7000"
        Me.lblFuelW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFuel
        '
        Me.lblFuel.AutoSize = True
        Me.lblFuel.Location = New System.Drawing.Point(875, 75)
        Me.lblFuel.Name = "lblFuel"
        Me.lblFuel.Size = New System.Drawing.Size(30, 13)
        Me.lblFuel.TabIndex = 87
        Me.lblFuel.Text = "Fuel:"
        '
        'lblGrossW
        '
        Me.lblGrossW.Location = New System.Drawing.Point(920, 98)
        Me.lblGrossW.Name = "lblGrossW"
        Me.lblGrossW.Size = New System.Drawing.Size(50, 14)
        Me.lblGrossW.TabIndex = 90
        Me.lblGrossW.Text = "40000"
        Me.lblGrossW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGross
        '
        Me.lblGross.AutoSize = True
        Me.lblGross.Location = New System.Drawing.Point(875, 98)
        Me.lblGross.Name = "lblGross"
        Me.lblGross.Size = New System.Drawing.Size(37, 13)
        Me.lblGross.TabIndex = 89
        Me.lblGross.Text = "Gross:"
        '
        'picLoadout
        '
        Me.picLoadout.BackgroundImage = CType(resources.GetObject("picLoadout.BackgroundImage"), System.Drawing.Image)
        Me.picLoadout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLoadout.Location = New System.Drawing.Point(246, 3)
        Me.picLoadout.Name = "picLoadout"
        Me.picLoadout.Size = New System.Drawing.Size(576, 230)
        Me.picLoadout.TabIndex = 91
        Me.picLoadout.TabStop = False
        '
        'lblDragVal
        '
        Me.lblDragVal.Location = New System.Drawing.Point(920, 157)
        Me.lblDragVal.Name = "lblDragVal"
        Me.lblDragVal.Size = New System.Drawing.Size(50, 14)
        Me.lblDragVal.TabIndex = 93
        Me.lblDragVal.Text = "100"
        Me.lblDragVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDrag
        '
        Me.lblDrag.AutoSize = True
        Me.lblDrag.Location = New System.Drawing.Point(875, 157)
        Me.lblDrag.Name = "lblDrag"
        Me.lblDrag.Size = New System.Drawing.Size(33, 13)
        Me.lblDrag.TabIndex = 92
        Me.lblDrag.Text = "Drag:"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(895, 451)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 94
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'lblMaxW
        '
        Me.lblMaxW.Location = New System.Drawing.Point(920, 126)
        Me.lblMaxW.Name = "lblMaxW"
        Me.lblMaxW.Size = New System.Drawing.Size(50, 14)
        Me.lblMaxW.TabIndex = 96
        Me.lblMaxW.Text = "40000"
        Me.lblMaxW.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(875, 126)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(30, 13)
        Me.lblMax.TabIndex = 95
        Me.lblMax.Text = "Max:"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(895, 549)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 97
        Me.btnOK.Text = "Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(895, 515)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 98
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblAC
        '
        Me.lblAC.AutoSize = True
        Me.lblAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC.Location = New System.Drawing.Point(12, 52)
        Me.lblAC.Name = "lblAC"
        Me.lblAC.Size = New System.Drawing.Size(68, 20)
        Me.lblAC.TabIndex = 99
        Me.lblAC.Text = "Aircraft"
        '
        'lblFLL
        '
        Me.lblFLL.Location = New System.Drawing.Point(12, 172)
        Me.lblFLL.Name = "lblFLL"
        Me.lblFLL.Size = New System.Drawing.Size(228, 13)
        Me.lblFLL.TabIndex = 106
        Me.lblFLL.Text = "Fuel:"
        '
        'lblECM
        '
        Me.lblECM.Location = New System.Drawing.Point(12, 147)
        Me.lblECM.Name = "lblECM"
        Me.lblECM.Size = New System.Drawing.Size(228, 13)
        Me.lblECM.TabIndex = 105
        Me.lblECM.Text = "ECM:"
        '
        'lblAG
        '
        Me.lblAG.Location = New System.Drawing.Point(12, 121)
        Me.lblAG.Name = "lblAG"
        Me.lblAG.Size = New System.Drawing.Size(228, 13)
        Me.lblAG.TabIndex = 104
        Me.lblAG.Text = "AG:"
        '
        'lblAA
        '
        Me.lblAA.Location = New System.Drawing.Point(12, 99)
        Me.lblAA.Name = "lblAA"
        Me.lblAA.Size = New System.Drawing.Size(228, 13)
        Me.lblAA.TabIndex = 103
        Me.lblAA.Text = "AA:"
        '
        'chbTgp
        '
        Me.chbTgp.AutoSize = True
        Me.chbTgp.Location = New System.Drawing.Point(169, 347)
        Me.chbTgp.Name = "chbTgp"
        Me.chbTgp.Size = New System.Drawing.Size(48, 17)
        Me.chbTgp.TabIndex = 107
        Me.chbTgp.Text = "TGP"
        Me.chbTgp.UseVisualStyleBackColor = True
        '
        'chbHTS
        '
        Me.chbHTS.AutoSize = True
        Me.chbHTS.Location = New System.Drawing.Point(232, 347)
        Me.chbHTS.Name = "chbHTS"
        Me.chbHTS.Size = New System.Drawing.Size(48, 17)
        Me.chbHTS.TabIndex = 108
        Me.chbHTS.Text = "HTS"
        Me.chbHTS.UseVisualStyleBackColor = True
        '
        'lblPylon9
        '
        Me.lblPylon9.Location = New System.Drawing.Point(822, 249)
        Me.lblPylon9.Name = "lblPylon9"
        Me.lblPylon9.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon9.TabIndex = 114
        Me.lblPylon9.Text = "Pyl9"
        Me.lblPylon9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon9.Visible = False
        '
        'lblPylon8
        '
        Me.lblPylon8.Location = New System.Drawing.Point(732, 249)
        Me.lblPylon8.Name = "lblPylon8"
        Me.lblPylon8.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon8.TabIndex = 113
        Me.lblPylon8.Text = "Pyl8"
        Me.lblPylon8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon8.Visible = False
        '
        'lblPylon6
        '
        Me.lblPylon6.Location = New System.Drawing.Point(598, 249)
        Me.lblPylon6.Name = "lblPylon6"
        Me.lblPylon6.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon6.TabIndex = 112
        Me.lblPylon6.Text = "Pyl6"
        Me.lblPylon6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon6.Visible = False
        '
        'lblPylon1
        '
        Me.lblPylon1.Location = New System.Drawing.Point(160, 249)
        Me.lblPylon1.Name = "lblPylon1"
        Me.lblPylon1.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon1.TabIndex = 111
        Me.lblPylon1.Text = "Pyl1"
        Me.lblPylon1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon1.Visible = False
        '
        'lblPylon2
        '
        Me.lblPylon2.Location = New System.Drawing.Point(250, 249)
        Me.lblPylon2.Name = "lblPylon2"
        Me.lblPylon2.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon2.TabIndex = 110
        Me.lblPylon2.Text = "Pyl2"
        Me.lblPylon2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon2.Visible = False
        '
        'lblPylon4
        '
        Me.lblPylon4.Location = New System.Drawing.Point(399, 249)
        Me.lblPylon4.Name = "lblPylon4"
        Me.lblPylon4.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon4.TabIndex = 109
        Me.lblPylon4.Text = "Pyl4"
        Me.lblPylon4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon4.Visible = False
        '
        'lblPylon3
        '
        Me.lblPylon3.Location = New System.Drawing.Point(309, 249)
        Me.lblPylon3.Name = "lblPylon3"
        Me.lblPylon3.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon3.TabIndex = 115
        Me.lblPylon3.Text = "Pyl3"
        Me.lblPylon3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon3.Visible = False
        '
        'lblPylon7
        '
        Me.lblPylon7.Location = New System.Drawing.Point(670, 249)
        Me.lblPylon7.Name = "lblPylon7"
        Me.lblPylon7.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon7.TabIndex = 116
        Me.lblPylon7.Text = "Pyl7"
        Me.lblPylon7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon7.Visible = False
        '
        'lblPylon5
        '
        Me.lblPylon5.Location = New System.Drawing.Point(495, 249)
        Me.lblPylon5.Name = "lblPylon5"
        Me.lblPylon5.Size = New System.Drawing.Size(90, 13)
        Me.lblPylon5.TabIndex = 117
        Me.lblPylon5.Text = "Pyl5"
        Me.lblPylon5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPylon5.Visible = False
        '
        'lblRack5
        '
        Me.lblRack5.Location = New System.Drawing.Point(495, 268)
        Me.lblRack5.Name = "lblRack5"
        Me.lblRack5.Size = New System.Drawing.Size(90, 13)
        Me.lblRack5.TabIndex = 126
        Me.lblRack5.Text = "Rck5"
        Me.lblRack5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack5.Visible = False
        '
        'lblRack7
        '
        Me.lblRack7.Location = New System.Drawing.Point(670, 268)
        Me.lblRack7.Name = "lblRack7"
        Me.lblRack7.Size = New System.Drawing.Size(90, 13)
        Me.lblRack7.TabIndex = 125
        Me.lblRack7.Text = "Rck7"
        Me.lblRack7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack7.Visible = False
        '
        'lblRack3
        '
        Me.lblRack3.Location = New System.Drawing.Point(309, 268)
        Me.lblRack3.Name = "lblRack3"
        Me.lblRack3.Size = New System.Drawing.Size(90, 13)
        Me.lblRack3.TabIndex = 124
        Me.lblRack3.Text = "Rck3"
        Me.lblRack3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack3.Visible = False
        '
        'lblRack9
        '
        Me.lblRack9.Location = New System.Drawing.Point(822, 268)
        Me.lblRack9.Name = "lblRack9"
        Me.lblRack9.Size = New System.Drawing.Size(90, 13)
        Me.lblRack9.TabIndex = 123
        Me.lblRack9.Text = "Rck9"
        Me.lblRack9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack9.Visible = False
        '
        'lblRack8
        '
        Me.lblRack8.Location = New System.Drawing.Point(732, 268)
        Me.lblRack8.Name = "lblRack8"
        Me.lblRack8.Size = New System.Drawing.Size(90, 13)
        Me.lblRack8.TabIndex = 122
        Me.lblRack8.Text = "Rck8"
        Me.lblRack8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack8.Visible = False
        '
        'lblRack6
        '
        Me.lblRack6.Location = New System.Drawing.Point(598, 268)
        Me.lblRack6.Name = "lblRack6"
        Me.lblRack6.Size = New System.Drawing.Size(90, 13)
        Me.lblRack6.TabIndex = 121
        Me.lblRack6.Text = "Rck6"
        Me.lblRack6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack6.Visible = False
        '
        'lblRack1
        '
        Me.lblRack1.Location = New System.Drawing.Point(160, 268)
        Me.lblRack1.Name = "lblRack1"
        Me.lblRack1.Size = New System.Drawing.Size(90, 13)
        Me.lblRack1.TabIndex = 120
        Me.lblRack1.Text = "Rck1"
        Me.lblRack1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack1.Visible = False
        '
        'lblRack2
        '
        Me.lblRack2.Location = New System.Drawing.Point(250, 268)
        Me.lblRack2.Name = "lblRack2"
        Me.lblRack2.Size = New System.Drawing.Size(90, 13)
        Me.lblRack2.TabIndex = 119
        Me.lblRack2.Text = "Rck2"
        Me.lblRack2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack2.Visible = False
        '
        'lblRack4
        '
        Me.lblRack4.Location = New System.Drawing.Point(401, 268)
        Me.lblRack4.Name = "lblRack4"
        Me.lblRack4.Size = New System.Drawing.Size(90, 13)
        Me.lblRack4.TabIndex = 118
        Me.lblRack4.Text = "Rck4"
        Me.lblRack4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRack4.Visible = False
        '
        'rbnLead
        '
        Me.rbnLead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnLead.Location = New System.Drawing.Point(16, 216)
        Me.rbnLead.Name = "rbnLead"
        Me.rbnLead.Size = New System.Drawing.Size(92, 24)
        Me.rbnLead.TabIndex = 127
        Me.rbnLead.TabStop = True
        Me.rbnLead.Text = "1. Lead"
        Me.rbnLead.UseVisualStyleBackColor = True
        '
        'rbnWingman
        '
        Me.rbnWingman.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnWingman.Location = New System.Drawing.Point(16, 236)
        Me.rbnWingman.Name = "rbnWingman"
        Me.rbnWingman.Size = New System.Drawing.Size(92, 24)
        Me.rbnWingman.TabIndex = 128
        Me.rbnWingman.TabStop = True
        Me.rbnWingman.Text = "2. Wingman"
        Me.rbnWingman.UseVisualStyleBackColor = True
        '
        'rbnElemWingman
        '
        Me.rbnElemWingman.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnElemWingman.Location = New System.Drawing.Point(16, 277)
        Me.rbnElemWingman.Name = "rbnElemWingman"
        Me.rbnElemWingman.Size = New System.Drawing.Size(132, 24)
        Me.rbnElemWingman.TabIndex = 130
        Me.rbnElemWingman.TabStop = True
        Me.rbnElemWingman.Text = "4. Element Wingman"
        Me.rbnElemWingman.UseVisualStyleBackColor = True
        '
        'rbnElemLead
        '
        Me.rbnElemLead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbnElemLead.Location = New System.Drawing.Point(16, 257)
        Me.rbnElemLead.Name = "rbnElemLead"
        Me.rbnElemLead.Size = New System.Drawing.Size(107, 24)
        Me.rbnElemLead.TabIndex = 129
        Me.rbnElemLead.TabStop = True
        Me.rbnElemLead.Text = "3. Element Lead"
        Me.rbnElemLead.UseVisualStyleBackColor = True
        '
        'fclsLoadout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 584)
        Me.Controls.Add(Me.rbnElemWingman)
        Me.Controls.Add(Me.rbnElemLead)
        Me.Controls.Add(Me.rbnWingman)
        Me.Controls.Add(Me.rbnLead)
        Me.Controls.Add(Me.lblRack5)
        Me.Controls.Add(Me.lblRack7)
        Me.Controls.Add(Me.lblRack3)
        Me.Controls.Add(Me.lblRack9)
        Me.Controls.Add(Me.lblRack8)
        Me.Controls.Add(Me.lblRack6)
        Me.Controls.Add(Me.lblRack1)
        Me.Controls.Add(Me.lblRack2)
        Me.Controls.Add(Me.lblRack4)
        Me.Controls.Add(Me.lblPylon5)
        Me.Controls.Add(Me.lblPylon7)
        Me.Controls.Add(Me.lblPylon3)
        Me.Controls.Add(Me.lblPylon9)
        Me.Controls.Add(Me.lblPylon8)
        Me.Controls.Add(Me.lblPylon6)
        Me.Controls.Add(Me.lblPylon1)
        Me.Controls.Add(Me.lblPylon2)
        Me.Controls.Add(Me.lblPylon4)
        Me.Controls.Add(Me.chbHTS)
        Me.Controls.Add(Me.chbTgp)
        Me.Controls.Add(Me.lblFLL)
        Me.Controls.Add(Me.lblECM)
        Me.Controls.Add(Me.lblAG)
        Me.Controls.Add(Me.lblAA)
        Me.Controls.Add(Me.lblAC)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblMaxW)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblDragVal)
        Me.Controls.Add(Me.lblDrag)
        Me.Controls.Add(Me.lblGrossW)
        Me.Controls.Add(Me.lblGross)
        Me.Controls.Add(Me.lblFuelW)
        Me.Controls.Add(Me.lblFuel)
        Me.Controls.Add(Me.lblLoadW)
        Me.Controls.Add(Me.lblLoad)
        Me.Controls.Add(Me.lblEmptyW)
        Me.Controls.Add(Me.lblEmptyWeight)
        Me.Controls.Add(Me.lblAmount7)
        Me.Controls.Add(Me.lblAmount9)
        Me.Controls.Add(Me.lblAmount8)
        Me.Controls.Add(Me.lblAmount6)
        Me.Controls.Add(Me.lblAmount1)
        Me.Controls.Add(Me.lblAmount3)
        Me.Controls.Add(Me.lblAmount2)
        Me.Controls.Add(Me.lblAmount4)
        Me.Controls.Add(Me.lblAmount5)
        Me.Controls.Add(Me.lblWpn7)
        Me.Controls.Add(Me.lblWpn9)
        Me.Controls.Add(Me.lblWpn8)
        Me.Controls.Add(Me.lblWpn6)
        Me.Controls.Add(Me.lblWpn1)
        Me.Controls.Add(Me.lblWpn3)
        Me.Controls.Add(Me.lblWpn2)
        Me.Controls.Add(Me.lblWpn4)
        Me.Controls.Add(Me.lblWpn5)
        Me.Controls.Add(Me.lblHpt3)
        Me.Controls.Add(Me.lblHpt1)
        Me.Controls.Add(Me.lblHpt2)
        Me.Controls.Add(Me.lblHpt4)
        Me.Controls.Add(Me.lblHpt5)
        Me.Controls.Add(Me.lblHpt6)
        Me.Controls.Add(Me.lblHpt7)
        Me.Controls.Add(Me.lblHpt8)
        Me.Controls.Add(Me.lblHpt9)
        Me.Controls.Add(Me.lblAircraft)
        Me.Controls.Add(Me.lblLoadout)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.dgvLoadOut)
        Me.Controls.Add(Me.picLoadout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fclsLoadout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Loadout"
        CType(Me.dgvLoadOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLoadout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region ' Windows Form Designer generated code

End Class ' fclsLoadout
#End Region ' fclsLoadout
