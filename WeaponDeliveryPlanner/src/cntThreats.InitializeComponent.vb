Partial Class cntThreats
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntThreats))
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.pnlSelections = New System.Windows.Forms.Panel()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.pnlTypeLeft = New System.Windows.Forms.Panel()
        Me.pnlTypeLeftUp = New System.Windows.Forms.Panel()
        Me.pnlTypeRightUp = New System.Windows.Forms.Panel()
        Me.pnlTypeRight = New System.Windows.Forms.Panel()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.lblThreatsName = New System.Windows.Forms.Label()
        Me.lblSide = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblADAType = New System.Windows.Forms.Label()
        Me.lblTypeLeft = New System.Windows.Forms.Label()
        Me.lblTypeLeftUp = New System.Windows.Forms.Label()
        Me.lblTypeRightUp = New System.Windows.Forms.Label()
        Me.lblTypeRight = New System.Windows.Forms.Label()
        Me.lblList = New System.Windows.Forms.Label()
        Me.lblCodeVal = New System.Windows.Forms.Label()
        Me.lblRWR = New System.Windows.Forms.Label()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.lblAcq = New System.Windows.Forms.Label()
        Me.lblLine1 = New System.Windows.Forms.Label()
        Me.lblLineVal1 = New System.Windows.Forms.Label()
        Me.lblLine2 = New System.Windows.Forms.Label()
        Me.lblLineVal2 = New System.Windows.Forms.Label()
        Me.lblLine3 = New System.Windows.Forms.Label()
        Me.lblLineVal3 = New System.Windows.Forms.Label()
        Me.lblLine4 = New System.Windows.Forms.Label()
        Me.lblLineVal4 = New System.Windows.Forms.Label()
        Me.lblLine5 = New System.Windows.Forms.Label()
        Me.lblLineVal5 = New System.Windows.Forms.Label()
        Me.lblLine6 = New System.Windows.Forms.Label()
        Me.lblLineVal6 = New System.Windows.Forms.Label()
        Me.lblLine7 = New System.Windows.Forms.Label()
        Me.lblLineVal7 = New System.Windows.Forms.Label()
        Me.lblLine8 = New System.Windows.Forms.Label()
        Me.lblLineVal8 = New System.Windows.Forms.Label()
        Me.lblLine9 = New System.Windows.Forms.Label()
        Me.lblLineVal9 = New System.Windows.Forms.Label()
        Me.lblLine10 = New System.Windows.Forms.Label()
        Me.lblLineVal10 = New System.Windows.Forms.Label()
        Me.lblLine11 = New System.Windows.Forms.Label()
        Me.lblLineVal11 = New System.Windows.Forms.Label()
        Me.lblLine12 = New System.Windows.Forms.Label()
        Me.lblLineVal12 = New System.Windows.Forms.Label()
        Me.lblLine13 = New System.Windows.Forms.Label()
        Me.lblLineVal13 = New System.Windows.Forms.Label()
        Me.lblLine14 = New System.Windows.Forms.Label()
        Me.lblLineVal14 = New System.Windows.Forms.Label()
        Me.lblLine15 = New System.Windows.Forms.Label()
        Me.lblLineVal15 = New System.Windows.Forms.Label()
        Me.lblLine16 = New System.Windows.Forms.Label()
        Me.lblLineVal16 = New System.Windows.Forms.Label()
        Me.lblLine17 = New System.Windows.Forms.Label()
        Me.lblLineVal17 = New System.Windows.Forms.Label()
        Me.lblLine18 = New System.Windows.Forms.Label()
        Me.lblLineVal18 = New System.Windows.Forms.Label()
        Me.lblLine19 = New System.Windows.Forms.Label()
        Me.lblLineVal19 = New System.Windows.Forms.Label()
        Me.lblLine20 = New System.Windows.Forms.Label()
        Me.lblLineVal20 = New System.Windows.Forms.Label()
        Me.lblLine21 = New System.Windows.Forms.Label()
        Me.lblLineVal21 = New System.Windows.Forms.Label()
        Me.lblLine22 = New System.Windows.Forms.Label()
        Me.lblLineVal22 = New System.Windows.Forms.Label()
        Me.lblLine23 = New System.Windows.Forms.Label()
        Me.lblLineVal23 = New System.Windows.Forms.Label()
        Me.lblLine24 = New System.Windows.Forms.Label()
        Me.lblLineVal24 = New System.Windows.Forms.Label()
        Me.lblLine25 = New System.Windows.Forms.Label()
        Me.lblLineVal25 = New System.Windows.Forms.Label()
        Me.lblDescript_1 = New System.Windows.Forms.Label()
        Me.lblDescript_2 = New System.Windows.Forms.Label()
        Me.lblDescript_3 = New System.Windows.Forms.Label()
        Me.lblDescript_4 = New System.Windows.Forms.Label()
        Me.chkInFalcon = New System.Windows.Forms.CheckBox()
        Me.lstName = New System.Windows.Forms.ListBox()
        Me.picRWR = New System.Windows.Forms.PictureBox()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnPlayAcq = New System.Windows.Forms.Button()
        Me.imgRWR = New System.Windows.Forms.ImageList(Me.components)
        Me.dcThreats = New System.Data.OleDb.OleDbConnection()
        Me.daOPFOR_AAA = New System.Data.OleDb.OleDbDataAdapter()
        Me.daOPFOR_SAM_System = New System.Data.OleDb.OleDbDataAdapter()
        Me.daOPFOR_SAM_Missile = New System.Data.OleDb.OleDbDataAdapter()
        Me.daOPFOR_Radar = New System.Data.OleDb.OleDbDataAdapter()
        Me.daNATO_AAA = New System.Data.OleDb.OleDbDataAdapter()
        Me.daNATO_SAM_System = New System.Data.OleDb.OleDbDataAdapter()
        Me.daNATO_SAM_Missile = New System.Data.OleDb.OleDbDataAdapter()
        Me.daNATO_Radar = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.pnlName.SuspendLayout()
        Me.pnlSelections.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        CType(Me.picRWR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlName
        '
        Me.pnlName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlName.Controls.Add(Me.lblThreatsName)
        Me.pnlName.ForeColor = System.Drawing.Color.White
        Me.pnlName.Location = New System.Drawing.Point(13, 15)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(260, 100)
        Me.pnlName.TabIndex = 101
        '
        'lblThreatsName
        '
        Me.lblThreatsName.AutoSize = True
        Me.lblThreatsName.BackColor = System.Drawing.Color.Transparent
        Me.lblThreatsName.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThreatsName.ForeColor = System.Drawing.Color.White
        Me.lblThreatsName.Location = New System.Drawing.Point(74, 30)
        Me.lblThreatsName.Name = "lblThreatsName"
        Me.lblThreatsName.Size = New System.Drawing.Size(111, 32)
        Me.lblThreatsName.TabIndex = 102
        Me.lblThreatsName.Text = "Threats"
        '
        'pnlSelections
        '
        Me.pnlSelections.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlSelections.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlSelections.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSelections.Controls.Add(Me.pnlTypeRightUp)
        Me.pnlSelections.Controls.Add(Me.lblTypeLeftUp)
        Me.pnlSelections.Controls.Add(Me.pnlTypeLeftUp)
        Me.pnlSelections.Controls.Add(Me.pnlTypeLeft)
        Me.pnlSelections.Controls.Add(Me.lblTypeLeft)
        Me.pnlSelections.Controls.Add(Me.lblTypeRightUp)
        Me.pnlSelections.Controls.Add(Me.lblTypeRight)
        Me.pnlSelections.Controls.Add(Me.lblADAType)
        Me.pnlSelections.Controls.Add(Me.lblRight)
        Me.pnlSelections.Controls.Add(Me.lblLeft)
        Me.pnlSelections.Controls.Add(Me.lblSide)
        Me.pnlSelections.Controls.Add(Me.pnlTypeRight)
        Me.pnlSelections.Controls.Add(Me.pnlRight)
        Me.pnlSelections.Controls.Add(Me.pnlLeft)
        Me.pnlSelections.ForeColor = System.Drawing.Color.White
        Me.pnlSelections.Location = New System.Drawing.Point(278, 15)
        Me.pnlSelections.Name = "pnlSelections"
        Me.pnlSelections.Size = New System.Drawing.Size(720, 100)
        Me.pnlSelections.TabIndex = 103
        '
        'lblSide
        '
        Me.lblSide.AutoSize = True
        Me.lblSide.BackColor = System.Drawing.Color.Transparent
        Me.lblSide.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSide.ForeColor = System.Drawing.Color.White
        Me.lblSide.Location = New System.Drawing.Point(115, 41)
        Me.lblSide.Name = "lblSide"
        Me.lblSide.Size = New System.Drawing.Size(41, 18)
        Me.lblSide.TabIndex = 104
        Me.lblSide.Text = "Side"
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.ForeColor = System.Drawing.Color.White
        Me.lblLeft.Location = New System.Drawing.Point(169, 23)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(44, 16)
        Me.lblLeft.TabIndex = 105
        Me.lblLeft.Text = "NATO"
        '
        'lblRight
        '
        Me.lblRight.AutoSize = True
        Me.lblRight.BackColor = System.Drawing.Color.Transparent
        Me.lblRight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRight.ForeColor = System.Drawing.Color.White
        Me.lblRight.Location = New System.Drawing.Point(274, 23)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(54, 16)
        Me.lblRight.TabIndex = 106
        Me.lblRight.Text = "OPFOR"
        '
        'lblADAType
        '
        Me.lblADAType.AutoSize = True
        Me.lblADAType.BackColor = System.Drawing.Color.Transparent
        Me.lblADAType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADAType.ForeColor = System.Drawing.Color.White
        Me.lblADAType.Location = New System.Drawing.Point(381, 41)
        Me.lblADAType.Name = "lblADAType"
        Me.lblADAType.Size = New System.Drawing.Size(42, 18)
        Me.lblADAType.TabIndex = 107
        Me.lblADAType.Text = "Type"
        '
        'lblTypeRightUp
        '
        Me.lblTypeRightUp.AutoSize = True
        Me.lblTypeRightUp.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRightUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRightUp.ForeColor = System.Drawing.Color.White
        Me.lblTypeRightUp.Location = New System.Drawing.Point(553, 6)
        Me.lblTypeRightUp.Name = "lblTypeRightUp"
        Me.lblTypeRightUp.Size = New System.Drawing.Size(68, 16)
        Me.lblTypeRightUp.TabIndex = 108
        Me.lblTypeRightUp.Text = "SAM MSL"
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnlLeft.BackgroundImage = CType(resources.GetObject("pnlLeft.BackgroundImage"), System.Drawing.Image)
        Me.pnlLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLeft.ForeColor = System.Drawing.Color.White
        Me.pnlLeft.Location = New System.Drawing.Point(215, 20)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(57, 62)
        Me.pnlLeft.TabIndex = 109
        Me.pnlLeft.Visible = False
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlRight.BackgroundImage = CType(resources.GetObject("pnlRight.BackgroundImage"), System.Drawing.Image)
        Me.pnlRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRight.ForeColor = System.Drawing.Color.White
        Me.pnlRight.Location = New System.Drawing.Point(215, 20)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(57, 62)
        Me.pnlRight.TabIndex = 110
        '
        'pnlTypeLeft
        '
        Me.pnlTypeLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnlTypeLeft.BackgroundImage = CType(resources.GetObject("pnlTypeLeft.BackgroundImage"), System.Drawing.Image)
        Me.pnlTypeLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTypeLeft.ForeColor = System.Drawing.Color.White
        Me.pnlTypeLeft.Location = New System.Drawing.Point(500, 24)
        Me.pnlTypeLeft.Name = "pnlTypeLeft"
        Me.pnlTypeLeft.Size = New System.Drawing.Size(57, 62)
        Me.pnlTypeLeft.TabIndex = 111
        '
        'pnlTypeLeftUp
        '
        Me.pnlTypeLeftUp.BackColor = System.Drawing.Color.Transparent
        Me.pnlTypeLeftUp.BackgroundImage = CType(resources.GetObject("pnlTypeLeftUp.BackgroundImage"), System.Drawing.Image)
        Me.pnlTypeLeftUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTypeLeftUp.ForeColor = System.Drawing.Color.White
        Me.pnlTypeLeftUp.Location = New System.Drawing.Point(500, 24)
        Me.pnlTypeLeftUp.Name = "pnlTypeLeftUp"
        Me.pnlTypeLeftUp.Size = New System.Drawing.Size(57, 62)
        Me.pnlTypeLeftUp.TabIndex = 112
        Me.pnlTypeLeftUp.Visible = False
        '
        'pnlTypeRightUp
        '
        Me.pnlTypeRightUp.BackColor = System.Drawing.Color.Transparent
        Me.pnlTypeRightUp.BackgroundImage = CType(resources.GetObject("pnlTypeRightUp.BackgroundImage"), System.Drawing.Image)
        Me.pnlTypeRightUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTypeRightUp.ForeColor = System.Drawing.Color.White
        Me.pnlTypeRightUp.Location = New System.Drawing.Point(500, 24)
        Me.pnlTypeRightUp.Name = "pnlTypeRightUp"
        Me.pnlTypeRightUp.Size = New System.Drawing.Size(57, 62)
        Me.pnlTypeRightUp.TabIndex = 113
        Me.pnlTypeRightUp.Visible = False
        '
        'pnlTypeRight
        '
        Me.pnlTypeRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlTypeRight.BackgroundImage = CType(resources.GetObject("pnlTypeRight.BackgroundImage"), System.Drawing.Image)
        Me.pnlTypeRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTypeRight.ForeColor = System.Drawing.Color.White
        Me.pnlTypeRight.Location = New System.Drawing.Point(500, 24)
        Me.pnlTypeRight.Name = "pnlTypeRight"
        Me.pnlTypeRight.Size = New System.Drawing.Size(57, 62)
        Me.pnlTypeRight.TabIndex = 114
        Me.pnlTypeRight.Visible = False
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.lblCodeVal)
        Me.pnlInfo.Controls.Add(Me.lblLine1)
        Me.pnlInfo.Controls.Add(Me.lblLineVal1)
        Me.pnlInfo.Controls.Add(Me.lblLine2)
        Me.pnlInfo.Controls.Add(Me.lblLineVal2)
        Me.pnlInfo.Controls.Add(Me.lblLine3)
        Me.pnlInfo.Controls.Add(Me.lblLineVal3)
        Me.pnlInfo.Controls.Add(Me.lblLine4)
        Me.pnlInfo.Controls.Add(Me.lblLineVal4)
        Me.pnlInfo.Controls.Add(Me.lblLine5)
        Me.pnlInfo.Controls.Add(Me.lblLineVal5)
        Me.pnlInfo.Controls.Add(Me.lblLine6)
        Me.pnlInfo.Controls.Add(Me.lblLineVal6)
        Me.pnlInfo.Controls.Add(Me.lblLine7)
        Me.pnlInfo.Controls.Add(Me.lblLineVal7)
        Me.pnlInfo.Controls.Add(Me.lblLine8)
        Me.pnlInfo.Controls.Add(Me.lblLineVal8)
        Me.pnlInfo.Controls.Add(Me.lblLine9)
        Me.pnlInfo.Controls.Add(Me.lblLineVal9)
        Me.pnlInfo.Controls.Add(Me.lblLine10)
        Me.pnlInfo.Controls.Add(Me.lblLineVal10)
        Me.pnlInfo.Controls.Add(Me.lblLine11)
        Me.pnlInfo.Controls.Add(Me.lblLineVal11)
        Me.pnlInfo.Controls.Add(Me.lblLine12)
        Me.pnlInfo.Controls.Add(Me.lblLineVal12)
        Me.pnlInfo.Controls.Add(Me.lblLine13)
        Me.pnlInfo.Controls.Add(Me.lblLineVal13)
        Me.pnlInfo.Controls.Add(Me.lblLine14)
        Me.pnlInfo.Controls.Add(Me.lblLineVal14)
        Me.pnlInfo.Controls.Add(Me.lblLine15)
        Me.pnlInfo.Controls.Add(Me.lblLineVal15)
        Me.pnlInfo.Controls.Add(Me.lblLine16)
        Me.pnlInfo.Controls.Add(Me.lblLineVal16)
        Me.pnlInfo.Controls.Add(Me.lblLine17)
        Me.pnlInfo.Controls.Add(Me.lblLineVal17)
        Me.pnlInfo.Controls.Add(Me.lblLine18)
        Me.pnlInfo.Controls.Add(Me.lblLineVal18)
        Me.pnlInfo.Controls.Add(Me.lblLine19)
        Me.pnlInfo.Controls.Add(Me.lblLineVal19)
        Me.pnlInfo.Controls.Add(Me.lblLine20)
        Me.pnlInfo.Controls.Add(Me.lblLineVal20)
        Me.pnlInfo.Controls.Add(Me.lblLine21)
        Me.pnlInfo.Controls.Add(Me.lblLineVal21)
        Me.pnlInfo.Controls.Add(Me.lblLine22)
        Me.pnlInfo.Controls.Add(Me.lblLineVal22)
        Me.pnlInfo.Controls.Add(Me.lblLine23)
        Me.pnlInfo.Controls.Add(Me.lblLineVal23)
        Me.pnlInfo.Controls.Add(Me.lblLine24)
        Me.pnlInfo.Controls.Add(Me.lblLineVal24)
        Me.pnlInfo.Controls.Add(Me.lblLine25)
        Me.pnlInfo.Controls.Add(Me.lblLineVal25)
        Me.pnlInfo.Controls.Add(Me.lblRWR)
        Me.pnlInfo.Controls.Add(Me.picRWR)
        Me.pnlInfo.Controls.Add(Me.lblSearch)
        Me.pnlInfo.Controls.Add(Me.btnPlay)
        Me.pnlInfo.Controls.Add(Me.lblAcq)
        Me.pnlInfo.Controls.Add(Me.btnPlayAcq)
        Me.pnlInfo.Controls.Add(Me.lblDescript_1)
        Me.pnlInfo.Controls.Add(Me.lblDescript_2)
        Me.pnlInfo.Controls.Add(Me.lblDescript_3)
        Me.pnlInfo.Controls.Add(Me.lblDescript_4)
        Me.pnlInfo.ForeColor = System.Drawing.Color.White
        Me.pnlInfo.Location = New System.Drawing.Point(278, 120)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(720, 555)
        Me.pnlInfo.TabIndex = 115
        InitializeComponentPart2()
        InitializeComponentPart3()
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surveillance_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Height_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Acquisition_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_Control_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_on_move", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Ready_to_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Reload_Time", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Engage_targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missiles_per_target", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Launcher", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = resources.GetString("OleDbInsertCommand2.CommandText")
        Me.OleDbInsertCommand2.Connection = Me.dcThreats
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Surveillance radar"),
            New System.Data.OleDb.OleDbParameter("Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Height radar"),
            New System.Data.OleDb.OleDbParameter("Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Acquisition radar"),
            New System.Data.OleDb.OleDbParameter("Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire Control radar"),
            New System.Data.OleDb.OleDbParameter("Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire on move"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Ready to Fire"),
            New System.Data.OleDb.OleDbParameter("Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, "Reload Time"),
            New System.Data.OleDb.OleDbParameter("Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Engage targets"),
            New System.Data.OleDb.OleDbParameter("Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, "Missiles per target"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, "Launcher"),
            New System.Data.OleDb.OleDbParameter("IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF Radar")
        })
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
        Me.OleDbSelectCommand2.Connection = Me.dcThreats
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.dcThreats
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Surveillance radar"),
            New System.Data.OleDb.OleDbParameter("Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Height radar"),
            New System.Data.OleDb.OleDbParameter("Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Acquisition radar"),
            New System.Data.OleDb.OleDbParameter("Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire Control radar"),
            New System.Data.OleDb.OleDbParameter("Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire on move"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Ready to Fire"),
            New System.Data.OleDb.OleDbParameter("Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, "Reload Time"),
            New System.Data.OleDb.OleDbParameter("Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Engage targets"),
            New System.Data.OleDb.OleDbParameter("Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, "Missiles per target"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, "Launcher"),
            New System.Data.OleDb.OleDbParameter("IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF Radar"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surveillance_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Height_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Acquisition_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_Control_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_on_move", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Ready_to_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Reload_Time", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Engage_targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missiles_per_target", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Launcher", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'cntThreats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlInfo)
        Me.Controls.Add(Me.pnlList)
        Me.Controls.Add(Me.pnlName)
        Me.Controls.Add(Me.pnlSelections)
        Me.Name = "cntThreats"
        Me.Size = New System.Drawing.Size(1016, 690)
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        Me.pnlSelections.ResumeLayout(False)
        Me.pnlSelections.PerformLayout()
        Me.pnlList.ResumeLayout(False)
        Me.pnlList.PerformLayout()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        CType(Me.picRWR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntThreats))
        '
        'lblCodeVal
        '
        Me.lblCodeVal.AutoSize = True
        Me.lblCodeVal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeVal.ForeColor = System.Drawing.Color.White
        Me.lblCodeVal.Location = New System.Drawing.Point(41, 12)
        Me.lblCodeVal.Name = "lblCodeVal"
        Me.lblCodeVal.Size = New System.Drawing.Size(100, 19)
        Me.lblCodeVal.TabIndex = 116
        Me.lblCodeVal.Text = "Name / Code"
        '
        'lblLine1
        '
        Me.lblLine1.AutoSize = True
        Me.lblLine1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine1.ForeColor = System.Drawing.Color.White
        Me.lblLine1.Location = New System.Drawing.Point(41, 48)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(40, 14)
        Me.lblLine1.TabIndex = 117
        Me.lblLine1.Text = "Line 1"
        '
        'lblLineVal1
        '
        Me.lblLineVal1.AutoSize = True
        Me.lblLineVal1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal1.ForeColor = System.Drawing.Color.White
        Me.lblLineVal1.Location = New System.Drawing.Point(180, 48)
        Me.lblLineVal1.Name = "lblLineVal1"
        Me.lblLineVal1.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal1.TabIndex = 118
        Me.lblLineVal1.Text = ""
        '
        'lblLine2
        '
        Me.lblLine2.AutoSize = True
        Me.lblLine2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine2.ForeColor = System.Drawing.Color.White
        Me.lblLine2.Location = New System.Drawing.Point(41, 67)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(40, 14)
        Me.lblLine2.TabIndex = 119
        Me.lblLine2.Text = "Line 2"
        '
        'lblLineVal2
        '
        Me.lblLineVal2.AutoSize = True
        Me.lblLineVal2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal2.ForeColor = System.Drawing.Color.White
        Me.lblLineVal2.Location = New System.Drawing.Point(180, 67)
        Me.lblLineVal2.Name = "lblLineVal2"
        Me.lblLineVal2.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal2.TabIndex = 120
        Me.lblLineVal2.Text = ""
        '
        'lblLine3
        '
        Me.lblLine3.AutoSize = True
        Me.lblLine3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine3.ForeColor = System.Drawing.Color.White
        Me.lblLine3.Location = New System.Drawing.Point(41, 86)
        Me.lblLine3.Name = "lblLine3"
        Me.lblLine3.Size = New System.Drawing.Size(40, 14)
        Me.lblLine3.TabIndex = 121
        Me.lblLine3.Text = "Line 3"
        '
        'lblLineVal3
        '
        Me.lblLineVal3.AutoSize = True
        Me.lblLineVal3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal3.ForeColor = System.Drawing.Color.White
        Me.lblLineVal3.Location = New System.Drawing.Point(180, 86)
        Me.lblLineVal3.Name = "lblLineVal3"
        Me.lblLineVal3.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal3.TabIndex = 122
        Me.lblLineVal3.Text = ""
        '
        'lblLine4
        '
        Me.lblLine4.AutoSize = True
        Me.lblLine4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine4.ForeColor = System.Drawing.Color.White
        Me.lblLine4.Location = New System.Drawing.Point(41, 105)
        Me.lblLine4.Name = "lblLine4"
        Me.lblLine4.Size = New System.Drawing.Size(40, 14)
        Me.lblLine4.TabIndex = 123
        Me.lblLine4.Text = "Line 4"
        '
        'lblLineVal4
        '
        Me.lblLineVal4.AutoSize = True
        Me.lblLineVal4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal4.ForeColor = System.Drawing.Color.White
        Me.lblLineVal4.Location = New System.Drawing.Point(180, 105)
        Me.lblLineVal4.Name = "lblLineVal4"
        Me.lblLineVal4.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal4.TabIndex = 124
        Me.lblLineVal4.Text = ""
        '
        'lblLine5
        '
        Me.lblLine5.AutoSize = True
        Me.lblLine5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine5.ForeColor = System.Drawing.Color.White
        Me.lblLine5.Location = New System.Drawing.Point(41, 124)
        Me.lblLine5.Name = "lblLine5"
        Me.lblLine5.Size = New System.Drawing.Size(40, 14)
        Me.lblLine5.TabIndex = 125
        Me.lblLine5.Text = "Line 5"
        '
        'lblLineVal5
        '
        Me.lblLineVal5.AutoSize = True
        Me.lblLineVal5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal5.ForeColor = System.Drawing.Color.White
        Me.lblLineVal5.Location = New System.Drawing.Point(180, 124)
        Me.lblLineVal5.Name = "lblLineVal5"
        Me.lblLineVal5.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal5.TabIndex = 126
        Me.lblLineVal5.Text = ""
        '
        'lblLine6
        '
        Me.lblLine6.AutoSize = True
        Me.lblLine6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine6.ForeColor = System.Drawing.Color.White
        Me.lblLine6.Location = New System.Drawing.Point(41, 143)
        Me.lblLine6.Name = "lblLine6"
        Me.lblLine6.Size = New System.Drawing.Size(40, 14)
        Me.lblLine6.TabIndex = 127
        Me.lblLine6.Text = "Line 6"
        '
        'lblLineVal6
        '
        Me.lblLineVal6.AutoSize = True
        Me.lblLineVal6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal6.ForeColor = System.Drawing.Color.White
        Me.lblLineVal6.Location = New System.Drawing.Point(180, 143)
        Me.lblLineVal6.Name = "lblLineVal6"
        Me.lblLineVal6.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal6.TabIndex = 128
        Me.lblLineVal6.Text = ""
        '
        'lblLine7
        '
        Me.lblLine7.AutoSize = True
        Me.lblLine7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine7.ForeColor = System.Drawing.Color.White
        Me.lblLine7.Location = New System.Drawing.Point(41, 162)
        Me.lblLine7.Name = "lblLine7"
        Me.lblLine7.Size = New System.Drawing.Size(40, 14)
        Me.lblLine7.TabIndex = 129
        Me.lblLine7.Text = "Line 7"
        '
        'lblLineVal7
        '
        Me.lblLineVal7.AutoSize = True
        Me.lblLineVal7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal7.ForeColor = System.Drawing.Color.White
        Me.lblLineVal7.Location = New System.Drawing.Point(180, 162)
        Me.lblLineVal7.Name = "lblLineVal7"
        Me.lblLineVal7.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal7.TabIndex = 130
        Me.lblLineVal7.Text = ""
        '
        'lblLine8
        '
        Me.lblLine8.AutoSize = True
        Me.lblLine8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine8.ForeColor = System.Drawing.Color.White
        Me.lblLine8.Location = New System.Drawing.Point(41, 181)
        Me.lblLine8.Name = "lblLine8"
        Me.lblLine8.Size = New System.Drawing.Size(40, 14)
        Me.lblLine8.TabIndex = 131
        Me.lblLine8.Text = "Line 8"
        '
        'lblLineVal8
        '
        Me.lblLineVal8.AutoSize = True
        Me.lblLineVal8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal8.ForeColor = System.Drawing.Color.White
        Me.lblLineVal8.Location = New System.Drawing.Point(180, 181)
        Me.lblLineVal8.Name = "lblLineVal8"
        Me.lblLineVal8.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal8.TabIndex = 132
        Me.lblLineVal8.Text = ""
        '
        'lblLine9
        '
        Me.lblLine9.AutoSize = True
        Me.lblLine9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine9.ForeColor = System.Drawing.Color.White
        Me.lblLine9.Location = New System.Drawing.Point(41, 200)
        Me.lblLine9.Name = "lblLine9"
        Me.lblLine9.Size = New System.Drawing.Size(40, 14)
        Me.lblLine9.TabIndex = 133
        Me.lblLine9.Text = "Line 9"
        '
        'lblLineVal9
        '
        Me.lblLineVal9.AutoSize = True
        Me.lblLineVal9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal9.ForeColor = System.Drawing.Color.White
        Me.lblLineVal9.Location = New System.Drawing.Point(180, 200)
        Me.lblLineVal9.Name = "lblLineVal9"
        Me.lblLineVal9.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal9.TabIndex = 134
        Me.lblLineVal9.Text = ""
        '
        'lblLine10
        '
        Me.lblLine10.AutoSize = True
        Me.lblLine10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine10.ForeColor = System.Drawing.Color.White
        Me.lblLine10.Location = New System.Drawing.Point(41, 219)
        Me.lblLine10.Name = "lblLine10"
        Me.lblLine10.Size = New System.Drawing.Size(40, 14)
        Me.lblLine10.TabIndex = 135
        Me.lblLine10.Text = "Line 10"
        '
        'lblLineVal10
        '
        Me.lblLineVal10.AutoSize = True
        Me.lblLineVal10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal10.ForeColor = System.Drawing.Color.White
        Me.lblLineVal10.Location = New System.Drawing.Point(180, 219)
        Me.lblLineVal10.Name = "lblLineVal10"
        Me.lblLineVal10.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal10.TabIndex = 136
        Me.lblLineVal10.Text = ""
        '
        'lblLine11
        '
        Me.lblLine11.AutoSize = True
        Me.lblLine11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine11.ForeColor = System.Drawing.Color.White
        Me.lblLine11.Location = New System.Drawing.Point(41, 238)
        Me.lblLine11.Name = "lblLine11"
        Me.lblLine11.Size = New System.Drawing.Size(40, 14)
        Me.lblLine11.TabIndex = 137
        Me.lblLine11.Text = "Line 11"
        '
        'lblLineVal11
        '
        Me.lblLineVal11.AutoSize = True
        Me.lblLineVal11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal11.ForeColor = System.Drawing.Color.White
        Me.lblLineVal11.Location = New System.Drawing.Point(180, 238)
        Me.lblLineVal11.Name = "lblLineVal11"
        Me.lblLineVal11.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal11.TabIndex = 138
        Me.lblLineVal11.Text = ""
        '
        'lblLine12
        '
        Me.lblLine12.AutoSize = True
        Me.lblLine12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine12.ForeColor = System.Drawing.Color.White
        Me.lblLine12.Location = New System.Drawing.Point(41, 257)
        Me.lblLine12.Name = "lblLine12"
        Me.lblLine12.Size = New System.Drawing.Size(40, 14)
        Me.lblLine12.TabIndex = 139
        Me.lblLine12.Text = "Line 12"
        '
        'lblLineVal12
        '
        Me.lblLineVal12.AutoSize = True
        Me.lblLineVal12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal12.ForeColor = System.Drawing.Color.White
        Me.lblLineVal12.Location = New System.Drawing.Point(180, 257)
        Me.lblLineVal12.Name = "lblLineVal12"
        Me.lblLineVal12.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal12.TabIndex = 140
        Me.lblLineVal12.Text = ""
        '
        'lblLine13
        '
        Me.lblLine13.AutoSize = True
        Me.lblLine13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine13.ForeColor = System.Drawing.Color.White
        Me.lblLine13.Location = New System.Drawing.Point(41, 276)
        Me.lblLine13.Name = "lblLine13"
        Me.lblLine13.Size = New System.Drawing.Size(40, 14)
        Me.lblLine13.TabIndex = 141
        Me.lblLine13.Text = "Line 13"
        '
        'lblLineVal13
        '
        Me.lblLineVal13.AutoSize = True
        Me.lblLineVal13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal13.ForeColor = System.Drawing.Color.White
        Me.lblLineVal13.Location = New System.Drawing.Point(180, 276)
        Me.lblLineVal13.Name = "lblLineVal13"
        Me.lblLineVal13.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal13.TabIndex = 142
        Me.lblLineVal13.Text = ""
        '
        'lblLine14
        '
        Me.lblLine14.AutoSize = True
        Me.lblLine14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine14.ForeColor = System.Drawing.Color.White
        Me.lblLine14.Location = New System.Drawing.Point(41, 295)
        Me.lblLine14.Name = "lblLine14"
        Me.lblLine14.Size = New System.Drawing.Size(40, 14)
        Me.lblLine14.TabIndex = 143
        Me.lblLine14.Text = "Line 14"
        '
        'lblLineVal14
        '
        Me.lblLineVal14.AutoSize = True
        Me.lblLineVal14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal14.ForeColor = System.Drawing.Color.White
        Me.lblLineVal14.Location = New System.Drawing.Point(180, 295)
        Me.lblLineVal14.Name = "lblLineVal14"
        Me.lblLineVal14.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal14.TabIndex = 144
        Me.lblLineVal14.Text = ""
        '
        'lblLine15
        '
        Me.lblLine15.AutoSize = True
        Me.lblLine15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine15.ForeColor = System.Drawing.Color.White
        Me.lblLine15.Location = New System.Drawing.Point(41, 314)
        Me.lblLine15.Name = "lblLine15"
        Me.lblLine15.Size = New System.Drawing.Size(40, 14)
        Me.lblLine15.TabIndex = 145
        Me.lblLine15.Text = "Line 15"
        '
        'lblLineVal15
        '
        Me.lblLineVal15.AutoSize = True
        Me.lblLineVal15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal15.ForeColor = System.Drawing.Color.White
        Me.lblLineVal15.Location = New System.Drawing.Point(180, 314)
        Me.lblLineVal15.Name = "lblLineVal15"
        Me.lblLineVal15.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal15.TabIndex = 146
        Me.lblLineVal15.Text = ""
        '
        'lblLine16
        '
        Me.lblLine16.AutoSize = True
        Me.lblLine16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine16.ForeColor = System.Drawing.Color.White
        Me.lblLine16.Location = New System.Drawing.Point(41, 333)
        Me.lblLine16.Name = "lblLine16"
        Me.lblLine16.Size = New System.Drawing.Size(40, 14)
        Me.lblLine16.TabIndex = 147
        Me.lblLine16.Text = "Line 16"
        '
        'lblLineVal16
        '
        Me.lblLineVal16.AutoSize = True
        Me.lblLineVal16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal16.ForeColor = System.Drawing.Color.White
        Me.lblLineVal16.Location = New System.Drawing.Point(180, 333)
        Me.lblLineVal16.Name = "lblLineVal16"
        Me.lblLineVal16.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal16.TabIndex = 148
        Me.lblLineVal16.Text = ""
        '
        'lblLine17
        '
        Me.lblLine17.AutoSize = True
        Me.lblLine17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine17.ForeColor = System.Drawing.Color.White
        Me.lblLine17.Location = New System.Drawing.Point(41, 352)
        Me.lblLine17.Name = "lblLine17"
        Me.lblLine17.Size = New System.Drawing.Size(40, 14)
        Me.lblLine17.TabIndex = 149
        Me.lblLine17.Text = "Line 17"
        '
        'lblLineVal17
        '
        Me.lblLineVal17.AutoSize = True
        Me.lblLineVal17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal17.ForeColor = System.Drawing.Color.White
        Me.lblLineVal17.Location = New System.Drawing.Point(180, 352)
        Me.lblLineVal17.Name = "lblLineVal17"
        Me.lblLineVal17.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal17.TabIndex = 150
        Me.lblLineVal17.Text = ""
        '
        'lblLine18
        '
        Me.lblLine18.AutoSize = True
        Me.lblLine18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine18.ForeColor = System.Drawing.Color.White
        Me.lblLine18.Location = New System.Drawing.Point(41, 371)
        Me.lblLine18.Name = "lblLine18"
        Me.lblLine18.Size = New System.Drawing.Size(40, 14)
        Me.lblLine18.TabIndex = 151
        Me.lblLine18.Text = "Line 18"
        '
        'lblLineVal18
        '
        Me.lblLineVal18.AutoSize = True
        Me.lblLineVal18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal18.ForeColor = System.Drawing.Color.White
        Me.lblLineVal18.Location = New System.Drawing.Point(180, 371)
        Me.lblLineVal18.Name = "lblLineVal18"
        Me.lblLineVal18.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal18.TabIndex = 152
        Me.lblLineVal18.Text = ""
        '
        'lblLine19
        '
        Me.lblLine19.AutoSize = True
        Me.lblLine19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine19.ForeColor = System.Drawing.Color.White
        Me.lblLine19.Location = New System.Drawing.Point(41, 390)
        Me.lblLine19.Name = "lblLine19"
        Me.lblLine19.Size = New System.Drawing.Size(40, 14)
        Me.lblLine19.TabIndex = 153
        Me.lblLine19.Text = "Line 19"
        '
        'lblLineVal19
        '
        Me.lblLineVal19.AutoSize = True
        Me.lblLineVal19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal19.ForeColor = System.Drawing.Color.White
        Me.lblLineVal19.Location = New System.Drawing.Point(180, 390)
        Me.lblLineVal19.Name = "lblLineVal19"
        Me.lblLineVal19.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal19.TabIndex = 154
        Me.lblLineVal19.Text = ""
        '
        'lblLine20
        '
        Me.lblLine20.AutoSize = True
        Me.lblLine20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine20.ForeColor = System.Drawing.Color.White
        Me.lblLine20.Location = New System.Drawing.Point(41, 409)
        Me.lblLine20.Name = "lblLine20"
        Me.lblLine20.Size = New System.Drawing.Size(40, 14)
        Me.lblLine20.TabIndex = 155
        Me.lblLine20.Text = "Line 20"
        '
        'lblLineVal20
        '
        Me.lblLineVal20.AutoSize = True
        Me.lblLineVal20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal20.ForeColor = System.Drawing.Color.White
        Me.lblLineVal20.Location = New System.Drawing.Point(180, 409)
        Me.lblLineVal20.Name = "lblLineVal20"
        Me.lblLineVal20.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal20.TabIndex = 156
        Me.lblLineVal20.Text = ""
        '
        'lblLine21
        '
        Me.lblLine21.AutoSize = True
        Me.lblLine21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine21.ForeColor = System.Drawing.Color.White
        Me.lblLine21.Location = New System.Drawing.Point(41, 428)
        Me.lblLine21.Name = "lblLine21"
        Me.lblLine21.Size = New System.Drawing.Size(40, 14)
        Me.lblLine21.TabIndex = 157
        Me.lblLine21.Text = "Line 21"
        '
        'lblLineVal21
        '
        Me.lblLineVal21.AutoSize = True
        Me.lblLineVal21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal21.ForeColor = System.Drawing.Color.White
        Me.lblLineVal21.Location = New System.Drawing.Point(180, 428)
        Me.lblLineVal21.Name = "lblLineVal21"
        Me.lblLineVal21.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal21.TabIndex = 158
        Me.lblLineVal21.Text = ""
        '
        'lblLine22
        '
        Me.lblLine22.AutoSize = True
        Me.lblLine22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine22.ForeColor = System.Drawing.Color.White
        Me.lblLine22.Location = New System.Drawing.Point(41, 447)
        Me.lblLine22.Name = "lblLine22"
        Me.lblLine22.Size = New System.Drawing.Size(40, 14)
        Me.lblLine22.TabIndex = 159
        Me.lblLine22.Text = "Line 22"
        '
        'lblLineVal22
        '
        Me.lblLineVal22.AutoSize = True
        Me.lblLineVal22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal22.ForeColor = System.Drawing.Color.White
        Me.lblLineVal22.Location = New System.Drawing.Point(180, 447)
        Me.lblLineVal22.Name = "lblLineVal22"
        Me.lblLineVal22.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal22.TabIndex = 160
        Me.lblLineVal22.Text = ""
        '
        'lblLine23
        '
        Me.lblLine23.AutoSize = True
        Me.lblLine23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine23.ForeColor = System.Drawing.Color.White
        Me.lblLine23.Location = New System.Drawing.Point(41, 466)
        Me.lblLine23.Name = "lblLine23"
        Me.lblLine23.Size = New System.Drawing.Size(40, 14)
        Me.lblLine23.TabIndex = 161
        Me.lblLine23.Text = "Line 23"
        '
        'lblLineVal23
        '
        Me.lblLineVal23.AutoSize = True
        Me.lblLineVal23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal23.ForeColor = System.Drawing.Color.White
        Me.lblLineVal23.Location = New System.Drawing.Point(180, 466)
        Me.lblLineVal23.Name = "lblLineVal23"
        Me.lblLineVal23.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal23.TabIndex = 162
        Me.lblLineVal23.Text = ""
        '
        'lblLine24
        '
        Me.lblLine24.AutoSize = True
        Me.lblLine24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine24.ForeColor = System.Drawing.Color.White
        Me.lblLine24.Location = New System.Drawing.Point(41, 485)
        Me.lblLine24.Name = "lblLine24"
        Me.lblLine24.Size = New System.Drawing.Size(40, 14)
        Me.lblLine24.TabIndex = 163
        Me.lblLine24.Text = "Line 24"
        '
        'lblLineVal24
        '
        Me.lblLineVal24.AutoSize = True
        Me.lblLineVal24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal24.ForeColor = System.Drawing.Color.White
        Me.lblLineVal24.Location = New System.Drawing.Point(180, 485)
        Me.lblLineVal24.Name = "lblLineVal24"
        Me.lblLineVal24.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal24.TabIndex = 164
        Me.lblLineVal24.Text = ""
        '
        'lblLine25
        '
        Me.lblLine25.AutoSize = True
        Me.lblLine25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine25.ForeColor = System.Drawing.Color.White
        Me.lblLine25.Location = New System.Drawing.Point(41, 504)
        Me.lblLine25.Name = "lblLine25"
        Me.lblLine25.Size = New System.Drawing.Size(40, 14)
        Me.lblLine25.TabIndex = 165
        Me.lblLine25.Text = "Line 25"
        '
        'lblLineVal25
        '
        Me.lblLineVal25.AutoSize = True
        Me.lblLineVal25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineVal25.ForeColor = System.Drawing.Color.White
        Me.lblLineVal25.Location = New System.Drawing.Point(180, 504)
        Me.lblLineVal25.Name = "lblLineVal25"
        Me.lblLineVal25.Size = New System.Drawing.Size(10, 14)
        Me.lblLineVal25.TabIndex = 166
        Me.lblLineVal25.Text = ""
        '
        'lblRWR
        '
        Me.lblRWR.AutoSize = True
        Me.lblRWR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWR.ForeColor = System.Drawing.Color.White
        Me.lblRWR.Location = New System.Drawing.Point(560, 48)
        Me.lblRWR.Name = "lblRWR"
        Me.lblRWR.Size = New System.Drawing.Size(66, 14)
        Me.lblRWR.TabIndex = 167
        Me.lblRWR.Text = "RWR Symbol"
        '
        'picRWR
        '
        Me.picRWR.BackColor = System.Drawing.Color.Black
        Me.picRWR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picRWR.Location = New System.Drawing.Point(560, 67)
        Me.picRWR.Name = "picRWR"
        Me.picRWR.Size = New System.Drawing.Size(100, 100)
        Me.picRWR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRWR.TabIndex = 168
        Me.picRWR.TabStop = False
        '
        'imgRWR
        '
        Me.imgRWR.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgRWR.ImageSize = New System.Drawing.Size(64, 64)
        Me.imgRWR.TransparentColor = System.Drawing.Color.Transparent
        Me.imgRWR.Images.Add("0", CType(resources.GetObject("imgRWR.Images.0"), System.Drawing.Image))
        Me.imgRWR.Images.Add("A", CType(resources.GetObject("imgRWR.Images.A"), System.Drawing.Image))
        Me.imgRWR.Images.Add("A1", CType(resources.GetObject("imgRWR.Images.A1"), System.Drawing.Image))
        Me.imgRWR.Images.Add("A2", CType(resources.GetObject("imgRWR.Images.A2"), System.Drawing.Image))
        Me.imgRWR.Images.Add("2", CType(resources.GetObject("imgRWR.Images.2"), System.Drawing.Image))
        Me.imgRWR.Images.Add("3", CType(resources.GetObject("imgRWR.Images.3"), System.Drawing.Image))
        Me.imgRWR.Images.Add("4", CType(resources.GetObject("imgRWR.Images.4"), System.Drawing.Image))
        Me.imgRWR.Images.Add("5", CType(resources.GetObject("imgRWR.Images.5"), System.Drawing.Image))
        Me.imgRWR.Images.Add("6", CType(resources.GetObject("imgRWR.Images.6"), System.Drawing.Image))
        Me.imgRWR.Images.Add("8", CType(resources.GetObject("imgRWR.Images.8"), System.Drawing.Image))
        Me.imgRWR.Images.Add("10", CType(resources.GetObject("imgRWR.Images.10"), System.Drawing.Image))
        Me.imgRWR.Images.Add("11", CType(resources.GetObject("imgRWR.Images.11"), System.Drawing.Image))
        Me.imgRWR.Images.Add("13", CType(resources.GetObject("imgRWR.Images.13"), System.Drawing.Image))
        Me.imgRWR.Images.Add("15", CType(resources.GetObject("imgRWR.Images.15"), System.Drawing.Image))
        Me.imgRWR.Images.Add("SH", CType(resources.GetObject("imgRWR.Images.SH"), System.Drawing.Image))
        Me.imgRWR.Images.Add("C", CType(resources.GetObject("imgRWR.Images.C"), System.Drawing.Image))
        Me.imgRWR.Images.Add("H", CType(resources.GetObject("imgRWR.Images.H"), System.Drawing.Image))
        Me.imgRWR.Images.Add("N", CType(resources.GetObject("imgRWR.Images.N"), System.Drawing.Image))
        Me.imgRWR.Images.Add("P", CType(resources.GetObject("imgRWR.Images.P"), System.Drawing.Image))
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.White
        Me.lblSearch.Location = New System.Drawing.Point(560, 190)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(40, 14)
        Me.lblSearch.TabIndex = 169
        Me.lblSearch.Text = "Search"
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.Gray
        Me.btnPlay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.ForeColor = System.Drawing.Color.White
        Me.btnPlay.Location = New System.Drawing.Point(560, 208)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(100, 23)
        Me.btnPlay.TabIndex = 170
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = False
        '
        'lblAcq
        '
        Me.lblAcq.AutoSize = True
        Me.lblAcq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcq.ForeColor = System.Drawing.Color.White
        Me.lblAcq.Location = New System.Drawing.Point(560, 245)
        Me.lblAcq.Name = "lblAcq"
        Me.lblAcq.Size = New System.Drawing.Size(58, 14)
        Me.lblAcq.TabIndex = 171
        Me.lblAcq.Text = "Acquisition"
        '
        'btnPlayAcq
        '
        Me.btnPlayAcq.BackColor = System.Drawing.Color.Gray
        Me.btnPlayAcq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayAcq.ForeColor = System.Drawing.Color.White
        Me.btnPlayAcq.Location = New System.Drawing.Point(560, 263)
        Me.btnPlayAcq.Name = "btnPlayAcq"
        Me.btnPlayAcq.Size = New System.Drawing.Size(100, 23)
        Me.btnPlayAcq.TabIndex = 172
        Me.btnPlayAcq.Text = "Play"
        Me.btnPlayAcq.UseVisualStyleBackColor = False
        '
        'lblDescript_1
        '
        Me.lblDescript_1.AutoSize = True
        Me.lblDescript_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescript_1.ForeColor = System.Drawing.Color.White
        Me.lblDescript_1.Location = New System.Drawing.Point(560, 310)
        Me.lblDescript_1.Name = "lblDescript_1"
        Me.lblDescript_1.Size = New System.Drawing.Size(102, 14)
        Me.lblDescript_1.TabIndex = 173
        Me.lblDescript_1.Text = "EW: Early Warning"
        '
        'lblDescript_2
        '
        Me.lblDescript_2.AutoSize = True
        Me.lblDescript_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescript_2.ForeColor = System.Drawing.Color.White
        Me.lblDescript_2.Location = New System.Drawing.Point(560, 329)
        Me.lblDescript_2.Name = "lblDescript_2"
        Me.lblDescript_2.Size = New System.Drawing.Size(96, 14)
        Me.lblDescript_2.TabIndex = 174
        Me.lblDescript_2.Text = "ACQ: Acquisition"
        '
        'lblDescript_3
        '
        Me.lblDescript_3.AutoSize = True
        Me.lblDescript_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescript_3.ForeColor = System.Drawing.Color.White
        Me.lblDescript_3.Location = New System.Drawing.Point(560, 348)
        Me.lblDescript_3.Name = "lblDescript_3"
        Me.lblDescript_3.Size = New System.Drawing.Size(96, 14)
        Me.lblDescript_3.TabIndex = 175
        Me.lblDescript_3.Text = "FC: Fire Control"
        '
        'lblDescript_4
        '
        Me.lblDescript_4.AutoSize = True
        Me.lblDescript_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescript_4.ForeColor = System.Drawing.Color.White
        Me.lblDescript_4.Location = New System.Drawing.Point(560, 367)
        Me.lblDescript_4.Name = "lblDescript_4"
        Me.lblDescript_4.Size = New System.Drawing.Size(102, 14)
        Me.lblDescript_4.TabIndex = 176
        Me.lblDescript_4.Text = "HF: Height Finder"
        '
        'dcThreats
        '
        Me.dcThreats.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Threats.mdb"
        '
        'daOPFOR_AAA
        '
        Me.daOPFOR_AAA.DeleteCommand = Me.OleDbDeleteCommand2
        Me.daOPFOR_AAA.InsertCommand = Me.OleDbInsertCommand1
        Me.daOPFOR_AAA.SelectCommand = Me.OleDbSelectCommand1
        Me.daOPFOR_AAA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {
            New System.Data.Common.DataTableMapping("Table", "OPFOR AAA", New System.Data.Common.DataColumnMapping() {
                New System.Data.Common.DataColumnMapping("Name", "Name"),
                New System.Data.Common.DataColumnMapping("Code", "Code"),
                New System.Data.Common.DataColumnMapping("Country", "Country"),
                New System.Data.Common.DataColumnMapping("Operational", "Operational"),
                New System.Data.Common.DataColumnMapping("NATO Name", "NATO Name"),
                New System.Data.Common.DataColumnMapping("In Falcon", "In Falcon"),
                New System.Data.Common.DataColumnMapping("Type", "Type"),
                New System.Data.Common.DataColumnMapping("Missile", "Missile"),
                New System.Data.Common.DataColumnMapping("Guidance", "Guidance"),
                New System.Data.Common.DataColumnMapping("Radar Name", "Radar Name"),
                New System.Data.Common.DataColumnMapping("Min Alt", "Min Alt"),
                New System.Data.Common.DataColumnMapping("Max Alt", "Max Alt"),
                New System.Data.Common.DataColumnMapping("Min Range", "Min Range"),
                New System.Data.Common.DataColumnMapping("Max Range", "Max Range"),
                New System.Data.Common.DataColumnMapping("Rate of Fire", "Rate of Fire"),
                New System.Data.Common.DataColumnMapping("Barrels", "Barrels"),
                New System.Data.Common.DataColumnMapping("Caliber", "Caliber"),
                New System.Data.Common.DataColumnMapping("Note", "Note"),
                New System.Data.Common.DataColumnMapping("RWR Symbol", "RWR Symbol"),
                New System.Data.Common.DataColumnMapping("File", "File"),
                New System.Data.Common.DataColumnMapping("File Acq", "File Acq")
            })
        })
        Me.daOPFOR_AAA.UpdateCommand = Me.OleDbUpdateCommand
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.dcThreats
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rate_of_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Barrels", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Caliber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
        Me.OleDbInsertCommand1.Connection = Me.dcThreats
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar Name"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Rate of Fire"),
            New System.Data.OleDb.OleDbParameter("Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, "Barrels"),
            New System.Data.OleDb.OleDbParameter("Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, "Caliber"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq")
        })
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
        Me.OleDbSelectCommand1.Connection = Me.dcThreats
        '
        'OleDbUpdateCommand
        '
        Me.OleDbUpdateCommand.CommandText = resources.GetString("OleDbUpdateCommand.CommandText")
        Me.OleDbUpdateCommand.Connection = Me.dcThreats
        Me.OleDbUpdateCommand.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar Name"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Rate of Fire"),
            New System.Data.OleDb.OleDbParameter("Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, "Barrels"),
            New System.Data.OleDb.OleDbParameter("Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, "Caliber"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rate_of_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Barrels", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Caliber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'daOPFOR_Radar
        '
        Me.daOPFOR_Radar.DeleteCommand = Me.OleDbDeleteCommand3
        Me.daOPFOR_Radar.InsertCommand = Me.OleDbInsertCommand3
        Me.daOPFOR_Radar.SelectCommand = Me.OleDbSelectCommand3
        Me.daOPFOR_Radar.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {
            New System.Data.Common.DataTableMapping("Table", "OPFOR Radar", New System.Data.Common.DataColumnMapping() {
                New System.Data.Common.DataColumnMapping("Name", "Name"),
                New System.Data.Common.DataColumnMapping("Code", "Code"),
                New System.Data.Common.DataColumnMapping("Country", "Country"),
                New System.Data.Common.DataColumnMapping("Operational", "Operational"),
                New System.Data.Common.DataColumnMapping("NATO Name", "NATO Name"),
                New System.Data.Common.DataColumnMapping("In Falcon", "In Falcon"),
                New System.Data.Common.DataColumnMapping("Type", "Type"),
                New System.Data.Common.DataColumnMapping("Mounted", "Mounted"),
                New System.Data.Common.DataColumnMapping("Radar", "Radar"),
                New System.Data.Common.DataColumnMapping("Power", "Power"),
                New System.Data.Common.DataColumnMapping("Band", "Band"),
                New System.Data.Common.DataColumnMapping("Frequency", "Frequency"),
                New System.Data.Common.DataColumnMapping("Used By", "Used By"),
                New System.Data.Common.DataColumnMapping("Track Targets", "Track Targets"),
                New System.Data.Common.DataColumnMapping("IFF", "IFF"),
                New System.Data.Common.DataColumnMapping("Min Alt", "Min Alt"),
                New System.Data.Common.DataColumnMapping("Max Alt", "Max Alt"),
                New System.Data.Common.DataColumnMapping("Min Range", "Min Range"),
                New System.Data.Common.DataColumnMapping("Max Detection Range", "Max Detection Range"),
                New System.Data.Common.DataColumnMapping("Max Tracking Range", "Max Tracking Range"),
                New System.Data.Common.DataColumnMapping("Rotation", "Rotation"),
                New System.Data.Common.DataColumnMapping("Note", "Note"),
                New System.Data.Common.DataColumnMapping("RWR Symbol", "RWR Symbol"),
                New System.Data.Common.DataColumnMapping("File", "File"),
                New System.Data.Common.DataColumnMapping("File Acq", "File Acq")
            })
        })
        Me.daOPFOR_Radar.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = resources.GetString("OleDbDeleteCommand3.CommandText")
        Me.OleDbDeleteCommand3.Connection = Me.dcThreats
        Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Mounted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Power", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Power", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Band", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Band", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Frequency", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Used_By", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Track_Targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Detection_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Tracking_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rotation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
        Me.OleDbInsertCommand3.Connection = Me.dcThreats
        Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, "Mounted"),
            New System.Data.OleDb.OleDbParameter("Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar"),
            New System.Data.OleDb.OleDbParameter("Power", System.Data.OleDb.OleDbType.VarWChar, 0, "Power"),
            New System.Data.OleDb.OleDbParameter("Band", System.Data.OleDb.OleDbType.VarWChar, 0, "Band"),
            New System.Data.OleDb.OleDbParameter("Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, "Frequency"),
            New System.Data.OleDb.OleDbParameter("Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, "Used By"),
            New System.Data.OleDb.OleDbParameter("Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Track Targets"),
            New System.Data.OleDb.OleDbParameter("IFF", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Detection Range"),
            New System.Data.OleDb.OleDbParameter("Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Tracking Range"),
            New System.Data.OleDb.OleDbParameter("Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, "Rotation"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq")
        })
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
        Me.OleDbSelectCommand3.Connection = Me.dcThreats
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.dcThreats
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, "Mounted"),
            New System.Data.OleDb.OleDbParameter("Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar"),
            New System.Data.OleDb.OleDbParameter("Power", System.Data.OleDb.OleDbType.VarWChar, 0, "Power"),
            New System.Data.OleDb.OleDbParameter("Band", System.Data.OleDb.OleDbType.VarWChar, 0, "Band"),
            New System.Data.OleDb.OleDbParameter("Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, "Frequency"),
            New System.Data.OleDb.OleDbParameter("Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, "Used By"),
            New System.Data.OleDb.OleDbParameter("Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Track Targets"),
            New System.Data.OleDb.OleDbParameter("IFF", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Detection Range"),
            New System.Data.OleDb.OleDbParameter("Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Tracking Range"),
            New System.Data.OleDb.OleDbParameter("Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, "Rotation"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Mounted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Power", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Power", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Band", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Band", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Frequency", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Used_By", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Track_Targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Detection_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Tracking_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rotation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'daNATO_AAA
        '
        Me.daNATO_AAA.DeleteCommand = Me.OleDbDeleteCommand4
        Me.daNATO_AAA.InsertCommand = Me.OleDbInsertCommand4
        Me.daNATO_AAA.SelectCommand = Me.OleDbSelectCommand4
        Me.daNATO_AAA.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {
            New System.Data.Common.DataTableMapping("Table", "NATO AAA", New System.Data.Common.DataColumnMapping() {
                New System.Data.Common.DataColumnMapping("Name", "Name"),
                New System.Data.Common.DataColumnMapping("Code", "Code"),
                New System.Data.Common.DataColumnMapping("Country", "Country"),
                New System.Data.Common.DataColumnMapping("Operational", "Operational"),
                New System.Data.Common.DataColumnMapping("NATO Name", "NATO Name"),
                New System.Data.Common.DataColumnMapping("In Falcon", "In Falcon"),
                New System.Data.Common.DataColumnMapping("Type", "Type"),
                New System.Data.Common.DataColumnMapping("Missile", "Missile"),
                New System.Data.Common.DataColumnMapping("Guidance", "Guidance"),
                New System.Data.Common.DataColumnMapping("Radar Name", "Radar Name"),
                New System.Data.Common.DataColumnMapping("Min Alt", "Min Alt"),
                New System.Data.Common.DataColumnMapping("Max Alt", "Max Alt"),
                New System.Data.Common.DataColumnMapping("Min Range", "Min Range"),
                New System.Data.Common.DataColumnMapping("Max Range", "Max Range"),
                New System.Data.Common.DataColumnMapping("Rate of Fire", "Rate of Fire"),
                New System.Data.Common.DataColumnMapping("Barrels", "Barrels"),
                New System.Data.Common.DataColumnMapping("Caliber", "Caliber"),
                New System.Data.Common.DataColumnMapping("Note", "Note"),
                New System.Data.Common.DataColumnMapping("RWR Symbol", "RWR Symbol"),
                New System.Data.Common.DataColumnMapping("File", "File"),
                New System.Data.Common.DataColumnMapping("File Acq", "File Acq")
            })
        })
        Me.daNATO_AAA.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = resources.GetString("OleDbDeleteCommand4.CommandText")
        Me.OleDbDeleteCommand4.Connection = Me.dcThreats
        Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rate_of_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Barrels", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Caliber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
        Me.OleDbInsertCommand4.Connection = Me.dcThreats
        Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar Name"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Rate of Fire"),
            New System.Data.OleDb.OleDbParameter("Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, "Barrels"),
            New System.Data.OleDb.OleDbParameter("Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, "Caliber"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq")
        })
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
        Me.OleDbSelectCommand4.Connection = Me.dcThreats
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
        Me.OleDbUpdateCommand3.Connection = Me.dcThreats
        Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar Name"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Rate of Fire"),
            New System.Data.OleDb.OleDbParameter("Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, "Barrels"),
            New System.Data.OleDb.OleDbParameter("Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, "Caliber"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rate_of_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rate_of_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rate of Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Barrels", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Barrels", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Barrels", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Caliber", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Caliber", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Caliber", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'daNATO_SAM_System
        '
        Me.daNATO_SAM_System.DeleteCommand = Me.OleDbDeleteCommand5
        Me.daNATO_SAM_System.InsertCommand = Me.OleDbInsertCommand5
        Me.daNATO_SAM_System.SelectCommand = Me.OleDbSelectCommand5
        Me.daNATO_SAM_System.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {
            New System.Data.Common.DataTableMapping("Table", "NATO SAM System", New System.Data.Common.DataColumnMapping() {
                New System.Data.Common.DataColumnMapping("Name", "Name"),
                New System.Data.Common.DataColumnMapping("Code", "Code"),
                New System.Data.Common.DataColumnMapping("Country", "Country"),
                New System.Data.Common.DataColumnMapping("Operational", "Operational"),
                New System.Data.Common.DataColumnMapping("NATO Name", "NATO Name"),
                New System.Data.Common.DataColumnMapping("Type", "Type"),
                New System.Data.Common.DataColumnMapping("Missile", "Missile"),
                New System.Data.Common.DataColumnMapping("Guidance", "Guidance"),
                New System.Data.Common.DataColumnMapping("Surveillance radar", "Surveillance radar"),
                New System.Data.Common.DataColumnMapping("Height radar", "Height radar"),
                New System.Data.Common.DataColumnMapping("Acquisition radar", "Acquisition radar"),
                New System.Data.Common.DataColumnMapping("Fire Control radar", "Fire Control radar"),
                New System.Data.Common.DataColumnMapping("Fire on move", "Fire on move"),
                New System.Data.Common.DataColumnMapping("Min Alt", "Min Alt"),
                New System.Data.Common.DataColumnMapping("Max Alt", "Max Alt"),
                New System.Data.Common.DataColumnMapping("Min Range", "Min Range"),
                New System.Data.Common.DataColumnMapping("Max Range", "Max Range"),
                New System.Data.Common.DataColumnMapping("Ready to Fire", "Ready to Fire"),
                New System.Data.Common.DataColumnMapping("Reload Time", "Reload Time"),
                New System.Data.Common.DataColumnMapping("Engage targets", "Engage targets"),
                New System.Data.Common.DataColumnMapping("Missiles per target", "Missiles per target"),
                New System.Data.Common.DataColumnMapping("Note", "Note"),
                New System.Data.Common.DataColumnMapping("RWR Symbol", "RWR Symbol"),
                New System.Data.Common.DataColumnMapping("File", "File"),
                New System.Data.Common.DataColumnMapping("File Acq", "File Acq"),
                New System.Data.Common.DataColumnMapping("In Falcon", "In Falcon"),
                New System.Data.Common.DataColumnMapping("Launcher", "Launcher"),
                New System.Data.Common.DataColumnMapping("IFF Radar", "IFF Radar")
            })
        })
        Me.daNATO_SAM_System.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = resources.GetString("OleDbDeleteCommand5.CommandText")
        Me.OleDbDeleteCommand5.Connection = Me.dcThreats
        Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surveillance_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Height_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Acquisition_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_Control_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_on_move", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Ready_to_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Reload_Time", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Engage_targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missiles_per_target", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Launcher", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = resources.GetString("OleDbInsertCommand5.CommandText")
        Me.OleDbInsertCommand5.Connection = Me.dcThreats
        Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Surveillance radar"),
            New System.Data.OleDb.OleDbParameter("Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Height radar"),
            New System.Data.OleDb.OleDbParameter("Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Acquisition radar"),
            New System.Data.OleDb.OleDbParameter("Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire Control radar"),
            New System.Data.OleDb.OleDbParameter("Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire on move"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Ready to Fire"),
            New System.Data.OleDb.OleDbParameter("Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, "Reload Time"),
            New System.Data.OleDb.OleDbParameter("Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Engage targets"),
            New System.Data.OleDb.OleDbParameter("Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, "Missiles per target"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, "Launcher"),
            New System.Data.OleDb.OleDbParameter("IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF Radar")
        })
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
        Me.OleDbSelectCommand5.Connection = Me.dcThreats
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
        Me.OleDbUpdateCommand4.Connection = Me.dcThreats
        Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Missile", System.Data.OleDb.OleDbType.VarWChar, 0, "Missile"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Surveillance radar"),
            New System.Data.OleDb.OleDbParameter("Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Height radar"),
            New System.Data.OleDb.OleDbParameter("Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Acquisition radar"),
            New System.Data.OleDb.OleDbParameter("Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire Control radar"),
            New System.Data.OleDb.OleDbParameter("Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, "Fire on move"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, "Ready to Fire"),
            New System.Data.OleDb.OleDbParameter("Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, "Reload Time"),
            New System.Data.OleDb.OleDbParameter("Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Engage targets"),
            New System.Data.OleDb.OleDbParameter("Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, "Missiles per target"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, "Launcher"),
            New System.Data.OleDb.OleDbParameter("IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF Radar"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missile", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missile", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missile", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Surveillance_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Surveillance_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Surveillance radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Height_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Height_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Height radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Acquisition_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Acquisition_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Acquisition radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_Control_radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_Control_radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire Control radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fire_on_move", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fire_on_move", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fire on move", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Ready_to_Fire", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Ready_to_Fire", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Ready to Fire", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Reload_Time", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Reload_Time", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Reload Time", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Engage_targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Engage_targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Engage targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Missiles_per_target", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Missiles_per_target", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Missiles per target", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Launcher", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Launcher", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Launcher", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF Radar", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'daNATO_Radar
        '
        Me.daNATO_Radar.DeleteCommand = Me.OleDbDeleteCommand6
        Me.daNATO_Radar.InsertCommand = Me.OleDbInsertCommand6
        Me.daNATO_Radar.SelectCommand = Me.OleDbSelectCommand6
        Me.daNATO_Radar.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {
            New System.Data.Common.DataTableMapping("Table", "NATO Radar", New System.Data.Common.DataColumnMapping() {
                New System.Data.Common.DataColumnMapping("Name", "Name"),
                New System.Data.Common.DataColumnMapping("Code", "Code"),
                New System.Data.Common.DataColumnMapping("Country", "Country"),
                New System.Data.Common.DataColumnMapping("Operational", "Operational"),
                New System.Data.Common.DataColumnMapping("NATO Name", "NATO Name"),
                New System.Data.Common.DataColumnMapping("In Falcon", "In Falcon"),
                New System.Data.Common.DataColumnMapping("Type", "Type"),
                New System.Data.Common.DataColumnMapping("Mounted", "Mounted"),
                New System.Data.Common.DataColumnMapping("Radar", "Radar"),
                New System.Data.Common.DataColumnMapping("Power", "Power"),
                New System.Data.Common.DataColumnMapping("Band", "Band"),
                New System.Data.Common.DataColumnMapping("Frequency", "Frequency"),
                New System.Data.Common.DataColumnMapping("Used By", "Used By"),
                New System.Data.Common.DataColumnMapping("Track Targets", "Track Targets"),
                New System.Data.Common.DataColumnMapping("IFF", "IFF"),
                New System.Data.Common.DataColumnMapping("Min Alt", "Min Alt"),
                New System.Data.Common.DataColumnMapping("Max Alt", "Max Alt"),
                New System.Data.Common.DataColumnMapping("Min Range", "Min Range"),
                New System.Data.Common.DataColumnMapping("Max Detection Range", "Max Detection Range"),
                New System.Data.Common.DataColumnMapping("Max Tracking Range", "Max Tracking Range"),
                New System.Data.Common.DataColumnMapping("Rotation", "Rotation"),
                New System.Data.Common.DataColumnMapping("Note", "Note"),
                New System.Data.Common.DataColumnMapping("RWR Symbol", "RWR Symbol"),
                New System.Data.Common.DataColumnMapping("File", "File"),
                New System.Data.Common.DataColumnMapping("File Acq", "File Acq")
            })
        })
        Me.daNATO_Radar.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = resources.GetString("OleDbDeleteCommand6.CommandText")
        Me.OleDbDeleteCommand6.Connection = Me.dcThreats
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Mounted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Power", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Power", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Band", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Band", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Frequency", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Used_By", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Track_Targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Detection_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Tracking_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rotation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.dcThreats
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, "Mounted"),
            New System.Data.OleDb.OleDbParameter("Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar"),
            New System.Data.OleDb.OleDbParameter("Power", System.Data.OleDb.OleDbType.VarWChar, 0, "Power"),
            New System.Data.OleDb.OleDbParameter("Band", System.Data.OleDb.OleDbType.VarWChar, 0, "Band"),
            New System.Data.OleDb.OleDbParameter("Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, "Frequency"),
            New System.Data.OleDb.OleDbParameter("Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, "Used By"),
            New System.Data.OleDb.OleDbParameter("Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Track Targets"),
            New System.Data.OleDb.OleDbParameter("IFF", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Detection Range"),
            New System.Data.OleDb.OleDbParameter("Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Tracking Range"),
            New System.Data.OleDb.OleDbParameter("Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, "Rotation"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq")
        })
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = resources.GetString("OleDbSelectCommand6.CommandText")
        Me.OleDbSelectCommand6.Connection = Me.dcThreats
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.dcThreats
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, "Mounted"),
            New System.Data.OleDb.OleDbParameter("Radar", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar"),
            New System.Data.OleDb.OleDbParameter("Power", System.Data.OleDb.OleDbType.VarWChar, 0, "Power"),
            New System.Data.OleDb.OleDbParameter("Band", System.Data.OleDb.OleDbType.VarWChar, 0, "Band"),
            New System.Data.OleDb.OleDbParameter("Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, "Frequency"),
            New System.Data.OleDb.OleDbParameter("Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, "Used By"),
            New System.Data.OleDb.OleDbParameter("Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, "Track Targets"),
            New System.Data.OleDb.OleDbParameter("IFF", System.Data.OleDb.OleDbType.VarWChar, 0, "IFF"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Detection Range"),
            New System.Data.OleDb.OleDbParameter("Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Tracking Range"),
            New System.Data.OleDb.OleDbParameter("Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, "Rotation"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, "File Acq"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Mounted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Mounted", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Mounted", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Power", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Power", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Power", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Band", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Band", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Band", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Frequency", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Frequency", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Frequency", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Used_By", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Used_By", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Used By", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Track_Targets", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Track_Targets", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Track Targets", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_IFF", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_IFF", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IFF", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Detection_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Detection_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Detection Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Tracking_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Tracking_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Tracking Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Rotation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Rotation", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Rotation", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File_Acq", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File_Acq", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File Acq", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = resources.GetString("OleDbCommand2.CommandText")
        Me.OleDbCommand2.Connection = Me.dcThreats
        Me.OleDbCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar Name"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Stages", System.Data.OleDb.OleDbType.VarWChar, 0, "Stages"),
            New System.Data.OleDb.OleDbParameter("Boost_time", System.Data.OleDb.OleDbType.VarWChar, 0, "Boost time"),
            New System.Data.OleDb.OleDbParameter("Lenght", System.Data.OleDb.OleDbType.VarWChar, 0, "Lenght"),
            New System.Data.OleDb.OleDbParameter("Weight", System.Data.OleDb.OleDbType.VarWChar, 0, "Weight"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Speed", System.Data.OleDb.OleDbType.VarWChar, 0, "Speed"),
            New System.Data.OleDb.OleDbParameter("Max_Gs", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Gs"),
            New System.Data.OleDb.OleDbParameter("Warhead", System.Data.OleDb.OleDbType.VarWChar, 0, "Warhead"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Lethal_Radius", System.Data.OleDb.OleDbType.VarWChar, 0, "Lethal Radius"),
            New System.Data.OleDb.OleDbParameter("Fuse", System.Data.OleDb.OleDbType.VarWChar, 0, "Fuse"),
            New System.Data.OleDb.OleDbParameter("Max_TGT_Speed", System.Data.OleDb.OleDbType.VarWChar, 0, "Max TGT Speed")
        })
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = resources.GetString("OleDbCommand3.CommandText")
        Me.OleDbCommand3.Connection = Me.dcThreats
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = resources.GetString("OleDbCommand4.CommandText")
        Me.OleDbCommand4.Connection = Me.dcThreats
        Me.OleDbCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {
            New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Name"),
            New System.Data.OleDb.OleDbParameter("Code", System.Data.OleDb.OleDbType.VarWChar, 0, "Code"),
            New System.Data.OleDb.OleDbParameter("Country", System.Data.OleDb.OleDbType.VarWChar, 0, "Country"),
            New System.Data.OleDb.OleDbParameter("NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "NATO Name"),
            New System.Data.OleDb.OleDbParameter("Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, "Guidance"),
            New System.Data.OleDb.OleDbParameter("Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, "Radar Name"),
            New System.Data.OleDb.OleDbParameter("Type", System.Data.OleDb.OleDbType.VarWChar, 0, "Type"),
            New System.Data.OleDb.OleDbParameter("Stages", System.Data.OleDb.OleDbType.VarWChar, 0, "Stages"),
            New System.Data.OleDb.OleDbParameter("Boost_time", System.Data.OleDb.OleDbType.VarWChar, 0, "Boost time"),
            New System.Data.OleDb.OleDbParameter("Lenght", System.Data.OleDb.OleDbType.VarWChar, 0, "Lenght"),
            New System.Data.OleDb.OleDbParameter("Weight", System.Data.OleDb.OleDbType.VarWChar, 0, "Weight"),
            New System.Data.OleDb.OleDbParameter("Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Alt"),
            New System.Data.OleDb.OleDbParameter("Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Alt"),
            New System.Data.OleDb.OleDbParameter("Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Min Range"),
            New System.Data.OleDb.OleDbParameter("Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Range"),
            New System.Data.OleDb.OleDbParameter("Speed", System.Data.OleDb.OleDbType.VarWChar, 0, "Speed"),
            New System.Data.OleDb.OleDbParameter("Max_Gs", System.Data.OleDb.OleDbType.VarWChar, 0, "Max Gs"),
            New System.Data.OleDb.OleDbParameter("Warhead", System.Data.OleDb.OleDbType.VarWChar, 0, "Warhead"),
            New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.VarWChar, 0, "Note"),
            New System.Data.OleDb.OleDbParameter("RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, "RWR Symbol"),
            New System.Data.OleDb.OleDbParameter("File", System.Data.OleDb.OleDbType.VarWChar, 0, "File"),
            New System.Data.OleDb.OleDbParameter("Operational", System.Data.OleDb.OleDbType.VarWChar, 0, "Operational"),
            New System.Data.OleDb.OleDbParameter("In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, "In Falcon"),
            New System.Data.OleDb.OleDbParameter("Lethal_Radius", System.Data.OleDb.OleDbType.VarWChar, 0, "Lethal Radius"),
            New System.Data.OleDb.OleDbParameter("Fuse", System.Data.OleDb.OleDbType.VarWChar, 0, "Fuse"),
            New System.Data.OleDb.OleDbParameter("Max_TGT_Speed", System.Data.OleDb.OleDbType.VarWChar, 0, "Max TGT Speed"),
            New System.Data.OleDb.OleDbParameter("Original_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Code", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Code", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Code", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Country", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Country", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Country", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_NATO_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_NATO_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NATO Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Guidance", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Guidance", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Guidance", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Radar_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Radar_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Radar Name", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Type", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Stages", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Stages", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Stages", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Stages", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Boost_time", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Boost time", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Boost_time", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Boost time", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Lenght", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lenght", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lenght", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lenght", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Weight", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Weight", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Weight", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Weight", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Alt", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Alt", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Alt", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Min_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Min_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Min Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Range", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Range", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Range", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Speed", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Speed", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Speed", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Speed", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_Gs", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max Gs", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_Gs", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max Gs", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Warhead", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Warhead", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Warhead", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Warhead", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Note", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Note", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Note", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_RWR_Symbol", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_RWR_Symbol", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RWR Symbol", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_File", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_File", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "File", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Operational", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Operational", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Operational", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_In_Falcon", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_In_Falcon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "In Falcon", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Lethal_Radius", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Lethal Radius", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Lethal_Radius", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Lethal Radius", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Fuse", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Fuse", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Fuse", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fuse", System.Data.DataRowVersion.Original, Nothing),
            New System.Data.OleDb.OleDbParameter("IsNull_Max_TGT_Speed", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Max TGT Speed", System.Data.DataRowVersion.Original, True, Nothing),
            New System.Data.OleDb.OleDbParameter("Original_Max_TGT_Speed", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Max TGT Speed", System.Data.DataRowVersion.Original, Nothing)
        })
        '
        'daNATO_SAM_Missile
        '
        Me.daNATO_SAM_Missile.DeleteCommand = Me.OleDbCommand5
        Me.daNATO_SAM_Missile.InsertCommand = Me.OleDbCommand6
        Me.daNATO_SAM_Missile.SelectCommand = Me.OleDbCommand7
        Me.daNATO_SAM_Missile.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {
            New System.Data.Common.DataTableMapping("Table", "NATO SAM Missile", New System.Data.Common.DataColumnMapping() {
                New System.Data.Common.DataColumnMapping("Name", "Name"),
                New System.Data.Common.DataColumnMapping("Code", "Code"),
                New System.Data.Common.DataColumnMapping("Country", "Country"),
                New System.Data.Common.DataColumnMapping("NATO Name", "NATO Name"),
                New System.Data.Common.DataColumnMapping("Guidance", "Guidance"),
                New System.Data.Common.DataColumnMapping("Radar Name", "Radar Name"),
                New System.Data.Common.DataColumnMapping("Type", "Type"),
                New System.Data.Common.DataColumnMapping("Stages", "Stages"),
                New System.Data.Common.DataColumnMapping("Boost time", "Boost time"),
                New System.Data.Common.DataColumnMapping("Lenght", "Lenght"),
                New System.Data.Common.DataColumnMapping("Weight", "Weight"),
                New System.Data.Common.DataColumnMapping("Min Alt", "Min Alt"),
                New System.Data.Common.DataColumnMapping("Max Alt", "Max Alt"),
                New System.Data.Common.DataColumnMapping("Min Range", "Min Range"),
                New System.Data.Common.DataColumnMapping("Max Range", "Max Range"),
                New System.Data.Common.DataColumnMapping("Speed", "Speed"),
                New System.Data.Common.DataColumnMapping("Max Gs", "Max Gs"),
                New System.Data.Common.DataColumnMapping("Warhead", "Warhead"),
                New System.Data.Common.DataColumnMapping("Note", "Note"),
                New System.Data.Common.DataColumnMapping("RWR Symbol", "RWR Symbol"),
                New System.Data.Common.DataColumnMapping("File", "File"),
                New System.Data.Common.DataColumnMapping("Operational", "Operational"),
                New System.Data.Common.DataColumnMapping("In Falcon", "In Falcon"),
                New System.Data.Common.DataColumnMapping("Lethal Radius", "Lethal Radius"),
                New System.Data.Common.DataColumnMapping("Fuse", "Fuse"),
                New System.Data.Common.DataColumnMapping("Max TGT Speed", "Max TGT Speed")
            })
        })
        Me.daNATO_SAM_Missile.UpdateCommand = Me.OleDbCommand8
        '
        'OleDbCommand5
        '
        Me.OleDbCommand5.CommandText = resources.GetString("OleDbCommand5.CommandText")
        Me.OleDbCommand5.Connection = Me.dcThreats
    End Sub

End Class
