Partial Class cntMunition
    Inherits System.Windows.Forms.UserControl

    'УКАЗАНИЕ. Следующая процедура является обязательной для конструктора форм Win Forms
    'Можно изменить с помощью конструктора форм Win Forms.  
    'Не изменяйте ее с помощью редактора исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntMunition))
        Me.lblName = New System.Windows.Forms.Label
        Me.pnlTypeLeft = New System.Windows.Forms.Panel
        Me.pnlBallistics = New System.Windows.Forms.Panel
        Me.lblG = New System.Windows.Forms.Label
        Me.lblSec1 = New System.Windows.Forms.Label
        Me.lblFeet2 = New System.Windows.Forms.Label
        Me.lblFeet1 = New System.Windows.Forms.Label
        Me.lblKts2 = New System.Windows.Forms.Label
        Me.lblDeg1 = New System.Windows.Forms.Label
        Me.grpMRA = New System.Windows.Forms.GroupBox
        Me.lblSec2 = New System.Windows.Forms.Label
        Me.lblFeet3 = New System.Windows.Forms.Label
        Me.lblMRAval = New System.Windows.Forms.Label
        Me.lblMRATOFval = New System.Windows.Forms.Label
        Me.lblMRATOF = New System.Windows.Forms.Label
        Me.lblMRA = New System.Windows.Forms.Label
        Me.lblBallistics = New System.Windows.Forms.Label
        Me.lblTOFval = New System.Windows.Forms.Label
        Me.lblTOF = New System.Windows.Forms.Label
        Me.cboGs = New System.Windows.Forms.ComboBox
        Me.lblGs = New System.Windows.Forms.Label
        Me.lblBR = New System.Windows.Forms.Label
        Me.lblBombRange = New System.Windows.Forms.Label
        Me.cboRH = New System.Windows.Forms.ComboBox
        Me.lblReleaseHeight = New System.Windows.Forms.Label
        Me.cboSpeed = New System.Windows.Forms.ComboBox
        Me.cboDA = New System.Windows.Forms.ComboBox
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.lblDiveAngle = New System.Windows.Forms.Label
        Me.lblTypeLeft = New System.Windows.Forms.Label
        Me.lblTypeRightUp = New System.Windows.Forms.Label
        Me.lstName = New System.Windows.Forms.ListBox
        Me.lblTypeRight = New System.Windows.Forms.Label
        Me.lblADAType = New System.Windows.Forms.Label
        Me.lblRight = New System.Windows.Forms.Label
        Me.lblLeft = New System.Windows.Forms.Label
        Me.lblSide = New System.Windows.Forms.Label
        Me.pnlTypeRight = New System.Windows.Forms.Panel
        Me.lblList = New System.Windows.Forms.Label
        Me.pnlList = New System.Windows.Forms.Panel
        Me.lblContainer = New System.Windows.Forms.Label
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.pnlInfo = New System.Windows.Forms.Panel
        Me.lblContainerVal = New System.Windows.Forms.Label
        Me.lblTranslation2Val = New System.Windows.Forms.Label
        Me.lblTranslation2 = New System.Windows.Forms.Label
        Me.lblExplanation2Val = New System.Windows.Forms.Label
        Me.lblTrailCode = New System.Windows.Forms.Label
        Me.lblTranslationVal = New System.Windows.Forms.Label
        Me.lblTranslation = New System.Windows.Forms.Label
        Me.lblExplanationVal = New System.Windows.Forms.Label
        Me.lblExplanation = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.lblTargetsVal = New System.Windows.Forms.Label
        Me.lblGuidanceVal = New System.Windows.Forms.Label
        Me.lblFuseVal = New System.Windows.Forms.Label
        Me.lblTargets = New System.Windows.Forms.Label
        Me.lblGuidance = New System.Windows.Forms.Label
        Me.lblFuse = New System.Windows.Forms.Label
        Me.lblWarheadVal = New System.Windows.Forms.Label
        Me.lblDragVal = New System.Windows.Forms.Label
        Me.lblBlastRadiusVal = New System.Windows.Forms.Label
        Me.lblDamageVal = New System.Windows.Forms.Label
        Me.lblWeightVal = New System.Windows.Forms.Label
        Me.lblTypeVal = New System.Windows.Forms.Label
        Me.lblCountryVal = New System.Windows.Forms.Label
        Me.lblNameVal = New System.Windows.Forms.Label
        Me.lblWarhead = New System.Windows.Forms.Label
        Me.lblDrag = New System.Windows.Forms.Label
        Me.lblBlastRadius = New System.Windows.Forms.Label
        Me.lblDamage = New System.Windows.Forms.Label
        Me.lblWeight = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblCountry = New System.Windows.Forms.Label
        Me.pnlTypeLeftUp = New System.Windows.Forms.Panel
        Me.lblTypeLeftUp = New System.Windows.Forms.Label
        Me.pnlTypeRightUp = New System.Windows.Forms.Panel
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.dcMunition = New System.Data.OleDb.OleDbConnection
        Me.daOPFORLowDrag = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.daNATOGuided = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand = New System.Data.OleDb.OleDbCommand
        Me.daNATOHighDrag = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.daNATOLowDrag = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand = New System.Data.OleDb.OleDbCommand
        Me.daNATOCluster = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.daOPFORHighDrag = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.daOPFORGuided = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.pnlName = New System.Windows.Forms.Panel
        Me.pnlSelections = New System.Windows.Forms.Panel
        Me.daOPFORCluster = New System.Data.OleDb.OleDbDataAdapter
        Me.pnlBallistics.SuspendLayout()
        Me.grpMRA.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.pnlName.SuspendLayout()
        Me.pnlSelections.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(66, 30)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(126, 32)
        Me.lblName.TabIndex = 42
        Me.lblName.Text = "Munition"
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
        Me.pnlTypeLeft.TabIndex = 64
        '
        'pnlBallistics
        '
        Me.pnlBallistics.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlBallistics.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlBallistics.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBallistics.Controls.Add(Me.lblG)
        Me.pnlBallistics.Controls.Add(Me.lblSec1)
        Me.pnlBallistics.Controls.Add(Me.lblFeet2)
        Me.pnlBallistics.Controls.Add(Me.lblFeet1)
        Me.pnlBallistics.Controls.Add(Me.lblKts2)
        Me.pnlBallistics.Controls.Add(Me.lblDeg1)
        Me.pnlBallistics.Controls.Add(Me.grpMRA)
        Me.pnlBallistics.Controls.Add(Me.lblBallistics)
        Me.pnlBallistics.Controls.Add(Me.lblTOFval)
        Me.pnlBallistics.Controls.Add(Me.lblTOF)
        Me.pnlBallistics.Controls.Add(Me.cboGs)
        Me.pnlBallistics.Controls.Add(Me.lblGs)
        Me.pnlBallistics.Controls.Add(Me.lblBR)
        Me.pnlBallistics.Controls.Add(Me.lblBombRange)
        Me.pnlBallistics.Controls.Add(Me.cboRH)
        Me.pnlBallistics.Controls.Add(Me.lblReleaseHeight)
        Me.pnlBallistics.Controls.Add(Me.cboSpeed)
        Me.pnlBallistics.Controls.Add(Me.cboDA)
        Me.pnlBallistics.Controls.Add(Me.lblSpeed)
        Me.pnlBallistics.Controls.Add(Me.lblDiveAngle)
        Me.pnlBallistics.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlBallistics.ForeColor = System.Drawing.Color.White
        Me.pnlBallistics.Location = New System.Drawing.Point(13, 435)
        Me.pnlBallistics.Name = "pnlBallistics"
        Me.pnlBallistics.Size = New System.Drawing.Size(260, 240)
        Me.pnlBallistics.TabIndex = 67
        '
        'lblG
        '
        Me.lblG.AutoSize = True
        Me.lblG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.Location = New System.Drawing.Point(174, 95)
        Me.lblG.Name = "lblG"
        Me.lblG.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblG.Size = New System.Drawing.Size(14, 14)
        Me.lblG.TabIndex = 136
        Me.lblG.Text = "g"
        '
        'lblSec1
        '
        Me.lblSec1.AutoSize = True
        Me.lblSec1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSec1.Location = New System.Drawing.Point(174, 135)
        Me.lblSec1.Name = "lblSec1"
        Me.lblSec1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSec1.Size = New System.Drawing.Size(27, 14)
        Me.lblSec1.TabIndex = 135
        Me.lblSec1.Text = "sec"
        '
        'lblFeet2
        '
        Me.lblFeet2.AutoSize = True
        Me.lblFeet2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet2.Location = New System.Drawing.Point(174, 115)
        Me.lblFeet2.Name = "lblFeet2"
        Me.lblFeet2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFeet2.Size = New System.Drawing.Size(29, 14)
        Me.lblFeet2.TabIndex = 134
        Me.lblFeet2.Text = "feet"
        '
        'lblFeet1
        '
        Me.lblFeet1.AutoSize = True
        Me.lblFeet1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet1.ForeColor = System.Drawing.Color.White
        Me.lblFeet1.Location = New System.Drawing.Point(174, 74)
        Me.lblFeet1.Name = "lblFeet1"
        Me.lblFeet1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFeet1.Size = New System.Drawing.Size(29, 14)
        Me.lblFeet1.TabIndex = 133
        Me.lblFeet1.Text = "feet"
        '
        'lblKts2
        '
        Me.lblKts2.AutoSize = True
        Me.lblKts2.BackColor = System.Drawing.Color.Transparent
        Me.lblKts2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKts2.ForeColor = System.Drawing.Color.White
        Me.lblKts2.Location = New System.Drawing.Point(171, 51)
        Me.lblKts2.Name = "lblKts2"
        Me.lblKts2.Size = New System.Drawing.Size(65, 16)
        Me.lblKts2.TabIndex = 132
        Me.lblKts2.Text = "kts (CAS)"
        '
        'lblDeg1
        '
        Me.lblDeg1.AutoSize = True
        Me.lblDeg1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeg1.ForeColor = System.Drawing.Color.White
        Me.lblDeg1.Location = New System.Drawing.Point(171, 32)
        Me.lblDeg1.Name = "lblDeg1"
        Me.lblDeg1.Size = New System.Drawing.Size(25, 14)
        Me.lblDeg1.TabIndex = 50
        Me.lblDeg1.Text = "deg"
        '
        'grpMRA
        '
        Me.grpMRA.Controls.Add(Me.lblSec2)
        Me.grpMRA.Controls.Add(Me.lblFeet3)
        Me.grpMRA.Controls.Add(Me.lblMRAval)
        Me.grpMRA.Controls.Add(Me.lblMRATOFval)
        Me.grpMRA.Controls.Add(Me.lblMRATOF)
        Me.grpMRA.Controls.Add(Me.lblMRA)
        Me.grpMRA.ForeColor = System.Drawing.Color.White
        Me.grpMRA.Location = New System.Drawing.Point(58, 152)
        Me.grpMRA.Name = "grpMRA"
        Me.grpMRA.Size = New System.Drawing.Size(148, 64)
        Me.grpMRA.TabIndex = 49
        Me.grpMRA.TabStop = False
        Me.grpMRA.Text = "Minimum Release Alt"
        '
        'lblSec2
        '
        Me.lblSec2.AutoSize = True
        Me.lblSec2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSec2.Location = New System.Drawing.Point(112, 37)
        Me.lblSec2.Name = "lblSec2"
        Me.lblSec2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblSec2.Size = New System.Drawing.Size(27, 14)
        Me.lblSec2.TabIndex = 15
        Me.lblSec2.Text = "sec"
        '
        'lblFeet3
        '
        Me.lblFeet3.AutoSize = True
        Me.lblFeet3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet3.Location = New System.Drawing.Point(112, 18)
        Me.lblFeet3.Name = "lblFeet3"
        Me.lblFeet3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblFeet3.Size = New System.Drawing.Size(29, 14)
        Me.lblFeet3.TabIndex = 14
        Me.lblFeet3.Text = "feet"
        '
        'lblMRAval
        '
        Me.lblMRAval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRAval.Location = New System.Drawing.Point(80, 18)
        Me.lblMRAval.Name = "lblMRAval"
        Me.lblMRAval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMRAval.Size = New System.Drawing.Size(32, 16)
        Me.lblMRAval.TabIndex = 13
        Me.lblMRAval.Text = "100"
        '
        'lblMRATOFval
        '
        Me.lblMRATOFval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRATOFval.Location = New System.Drawing.Point(80, 37)
        Me.lblMRATOFval.Name = "lblMRATOFval"
        Me.lblMRATOFval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMRATOFval.Size = New System.Drawing.Size(32, 16)
        Me.lblMRATOFval.TabIndex = 12
        Me.lblMRATOFval.Text = "10"
        '
        'lblMRATOF
        '
        Me.lblMRATOF.AutoSize = True
        Me.lblMRATOF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRATOF.Location = New System.Drawing.Point(10, 37)
        Me.lblMRATOF.Name = "lblMRATOF"
        Me.lblMRATOF.Size = New System.Drawing.Size(61, 14)
        Me.lblMRATOF.TabIndex = 9
        Me.lblMRATOF.Text = "Time of Fall"
        '
        'lblMRA
        '
        Me.lblMRA.AutoSize = True
        Me.lblMRA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRA.Location = New System.Drawing.Point(12, 18)
        Me.lblMRA.Name = "lblMRA"
        Me.lblMRA.Size = New System.Drawing.Size(59, 14)
        Me.lblMRA.TabIndex = 10
        Me.lblMRA.Text = "Level MRA"
        '
        'lblBallistics
        '
        Me.lblBallistics.AutoSize = True
        Me.lblBallistics.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBallistics.ForeColor = System.Drawing.Color.White
        Me.lblBallistics.Location = New System.Drawing.Point(96, 3)
        Me.lblBallistics.Name = "lblBallistics"
        Me.lblBallistics.Size = New System.Drawing.Size(70, 18)
        Me.lblBallistics.TabIndex = 48
        Me.lblBallistics.Text = "Ballistics"
        '
        'lblTOFval
        '
        Me.lblTOFval.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOFval.ForeColor = System.Drawing.Color.White
        Me.lblTOFval.Location = New System.Drawing.Point(101, 135)
        Me.lblTOFval.Name = "lblTOFval"
        Me.lblTOFval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTOFval.Size = New System.Drawing.Size(60, 16)
        Me.lblTOFval.TabIndex = 30
        Me.lblTOFval.Text = "10"
        '
        'lblTOF
        '
        Me.lblTOF.AutoSize = True
        Me.lblTOF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOF.ForeColor = System.Drawing.Color.White
        Me.lblTOF.Location = New System.Drawing.Point(29, 135)
        Me.lblTOF.Name = "lblTOF"
        Me.lblTOF.Size = New System.Drawing.Size(61, 14)
        Me.lblTOF.TabIndex = 29
        Me.lblTOF.Text = "Time of Fall"
        '
        'cboGs
        '
        Me.cboGs.Enabled = False
        Me.cboGs.Items.AddRange(New Object() {"0", "2", "3", "4", "5", "6"})
        Me.cboGs.Location = New System.Drawing.Point(101, 92)
        Me.cboGs.Name = "cboGs"
        Me.cboGs.Size = New System.Drawing.Size(64, 22)
        Me.cboGs.TabIndex = 27
        '
        'lblGs
        '
        Me.lblGs.AutoSize = True
        Me.lblGs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGs.ForeColor = System.Drawing.Color.White
        Me.lblGs.Location = New System.Drawing.Point(29, 95)
        Me.lblGs.Name = "lblGs"
        Me.lblGs.Size = New System.Drawing.Size(23, 14)
        Me.lblGs.TabIndex = 28
        Me.lblGs.Text = "G's"
        '
        'lblBR
        '
        Me.lblBR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBR.ForeColor = System.Drawing.Color.White
        Me.lblBR.Location = New System.Drawing.Point(101, 115)
        Me.lblBR.Name = "lblBR"
        Me.lblBR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblBR.Size = New System.Drawing.Size(60, 16)
        Me.lblBR.TabIndex = 26
        Me.lblBR.Text = "100"
        '
        'lblBombRange
        '
        Me.lblBombRange.AutoSize = True
        Me.lblBombRange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBombRange.ForeColor = System.Drawing.Color.White
        Me.lblBombRange.Location = New System.Drawing.Point(29, 115)
        Me.lblBombRange.Name = "lblBombRange"
        Me.lblBombRange.Size = New System.Drawing.Size(65, 14)
        Me.lblBombRange.TabIndex = 25
        Me.lblBombRange.Text = "BombRange"
        '
        'cboRH
        '
        Me.cboRH.Items.AddRange(New Object() {"5000", "4000", "3000", "2500", "2000", "1800", "1600", "1400", "1200", "1000", "800", "600", "500", "400", "300", "200", "100"})
        Me.cboRH.Location = New System.Drawing.Point(101, 71)
        Me.cboRH.Name = "cboRH"
        Me.cboRH.Size = New System.Drawing.Size(64, 22)
        Me.cboRH.TabIndex = 24
        '
        'lblReleaseHeight
        '
        Me.lblReleaseHeight.AutoSize = True
        Me.lblReleaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReleaseHeight.ForeColor = System.Drawing.Color.White
        Me.lblReleaseHeight.Location = New System.Drawing.Point(29, 74)
        Me.lblReleaseHeight.Name = "lblReleaseHeight"
        Me.lblReleaseHeight.Size = New System.Drawing.Size(37, 14)
        Me.lblReleaseHeight.TabIndex = 23
        Me.lblReleaseHeight.Text = "Height"
        '
        'cboSpeed
        '
        Me.cboSpeed.Items.AddRange(New Object() {"300", "350", "400", "450", "500", "550"})
        Me.cboSpeed.Location = New System.Drawing.Point(101, 50)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.Size = New System.Drawing.Size(64, 22)
        Me.cboSpeed.TabIndex = 22
        '
        'cboDA
        '
        Me.cboDA.Items.AddRange(New Object() {"0", "10", "15", "20", "25", "30", "35", "40", "45"})
        Me.cboDA.Location = New System.Drawing.Point(101, 29)
        Me.cboDA.Name = "cboDA"
        Me.cboDA.Size = New System.Drawing.Size(64, 22)
        Me.cboDA.TabIndex = 21
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.ForeColor = System.Drawing.Color.White
        Me.lblSpeed.Location = New System.Drawing.Point(29, 53)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(38, 14)
        Me.lblSpeed.TabIndex = 20
        Me.lblSpeed.Text = "Speed"
        '
        'lblDiveAngle
        '
        Me.lblDiveAngle.AutoSize = True
        Me.lblDiveAngle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiveAngle.ForeColor = System.Drawing.Color.White
        Me.lblDiveAngle.Location = New System.Drawing.Point(29, 32)
        Me.lblDiveAngle.Name = "lblDiveAngle"
        Me.lblDiveAngle.Size = New System.Drawing.Size(59, 14)
        Me.lblDiveAngle.TabIndex = 19
        Me.lblDiveAngle.Text = "Dive Angle"
        '
        'lblTypeLeft
        '
        Me.lblTypeLeft.AutoSize = True
        Me.lblTypeLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeLeft.ForeColor = System.Drawing.Color.White
        Me.lblTypeLeft.Location = New System.Drawing.Point(429, 48)
        Me.lblTypeLeft.Name = "lblTypeLeft"
        Me.lblTypeLeft.Size = New System.Drawing.Size(69, 16)
        Me.lblTypeLeft.TabIndex = 78
        Me.lblTypeLeft.Text = "Low Drag"
        '
        'lblTypeRightUp
        '
        Me.lblTypeRightUp.AutoSize = True
        Me.lblTypeRightUp.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRightUp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRightUp.ForeColor = System.Drawing.Color.White
        Me.lblTypeRightUp.Location = New System.Drawing.Point(553, 6)
        Me.lblTypeRightUp.Name = "lblTypeRightUp"
        Me.lblTypeRightUp.Size = New System.Drawing.Size(52, 16)
        Me.lblTypeRightUp.TabIndex = 77
        Me.lblTypeRightUp.Text = "Cluster"
        '
        'lstName
        '
        Me.lstName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstName.ItemHeight = 14
        Me.lstName.Location = New System.Drawing.Point(42, 28)
        Me.lstName.Name = "lstName"
        Me.lstName.Size = New System.Drawing.Size(181, 256)
        Me.lstName.TabIndex = 1
        '
        'lblTypeRight
        '
        Me.lblTypeRight.AutoSize = True
        Me.lblTypeRight.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeRight.ForeColor = System.Drawing.Color.White
        Me.lblTypeRight.Location = New System.Drawing.Point(559, 48)
        Me.lblTypeRight.Name = "lblTypeRight"
        Me.lblTypeRight.Size = New System.Drawing.Size(54, 16)
        Me.lblTypeRight.TabIndex = 76
        Me.lblTypeRight.Text = "Guided"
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
        Me.lblADAType.TabIndex = 72
        Me.lblADAType.Text = "Type"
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
        Me.lblRight.TabIndex = 65
        Me.lblRight.Text = "OPFOR"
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
        Me.lblLeft.TabIndex = 64
        Me.lblLeft.Text = "NATO"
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
        Me.lblSide.TabIndex = 61
        Me.lblSide.Text = "Side"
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
        Me.pnlTypeRight.TabIndex = 67
        '
        'lblList
        '
        Me.lblList.AutoSize = True
        Me.lblList.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblList.ForeColor = System.Drawing.Color.White
        Me.lblList.Location = New System.Drawing.Point(116, 3)
        Me.lblList.Name = "lblList"
        Me.lblList.Size = New System.Drawing.Size(33, 18)
        Me.lblList.TabIndex = 47
        Me.lblList.Text = "List"
        '
        'pnlList
        '
        Me.pnlList.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlList.Controls.Add(Me.lblList)
        Me.pnlList.Controls.Add(Me.lstName)
        Me.pnlList.Location = New System.Drawing.Point(13, 120)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(260, 310)
        Me.pnlList.TabIndex = 66
        '
        'lblContainer
        '
        Me.lblContainer.AutoSize = True
        Me.lblContainer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContainer.ForeColor = System.Drawing.Color.White
        Me.lblContainer.Location = New System.Drawing.Point(41, 299)
        Me.lblContainer.Name = "lblContainer"
        Me.lblContainer.Size = New System.Drawing.Size(53, 14)
        Me.lblContainer.TabIndex = 55
        Me.lblContainer.Text = "Container"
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
        Me.pnlRight.TabIndex = 63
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
        Me.pnlLeft.TabIndex = 62
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.lblContainerVal)
        Me.pnlInfo.Controls.Add(Me.lblContainer)
        Me.pnlInfo.Controls.Add(Me.lblTranslation2Val)
        Me.pnlInfo.Controls.Add(Me.lblTranslation2)
        Me.pnlInfo.Controls.Add(Me.lblExplanation2Val)
        Me.pnlInfo.Controls.Add(Me.lblTrailCode)
        Me.pnlInfo.Controls.Add(Me.lblTranslationVal)
        Me.pnlInfo.Controls.Add(Me.lblTranslation)
        Me.pnlInfo.Controls.Add(Me.lblExplanationVal)
        Me.pnlInfo.Controls.Add(Me.lblExplanation)
        Me.pnlInfo.Controls.Add(Me.lblInfo)
        Me.pnlInfo.Controls.Add(Me.lblTargetsVal)
        Me.pnlInfo.Controls.Add(Me.lblGuidanceVal)
        Me.pnlInfo.Controls.Add(Me.lblFuseVal)
        Me.pnlInfo.Controls.Add(Me.lblTargets)
        Me.pnlInfo.Controls.Add(Me.lblGuidance)
        Me.pnlInfo.Controls.Add(Me.lblFuse)
        Me.pnlInfo.Controls.Add(Me.lblWarheadVal)
        Me.pnlInfo.Controls.Add(Me.lblDragVal)
        Me.pnlInfo.Controls.Add(Me.lblBlastRadiusVal)
        Me.pnlInfo.Controls.Add(Me.lblDamageVal)
        Me.pnlInfo.Controls.Add(Me.lblWeightVal)
        Me.pnlInfo.Controls.Add(Me.lblTypeVal)
        Me.pnlInfo.Controls.Add(Me.lblCountryVal)
        Me.pnlInfo.Controls.Add(Me.lblNameVal)
        Me.pnlInfo.Controls.Add(Me.lblWarhead)
        Me.pnlInfo.Controls.Add(Me.lblDrag)
        Me.pnlInfo.Controls.Add(Me.lblBlastRadius)
        Me.pnlInfo.Controls.Add(Me.lblDamage)
        Me.pnlInfo.Controls.Add(Me.lblWeight)
        Me.pnlInfo.Controls.Add(Me.lblType)
        Me.pnlInfo.Controls.Add(Me.lblCountry)
        Me.pnlInfo.Location = New System.Drawing.Point(278, 120)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(720, 555)
        Me.pnlInfo.TabIndex = 65
        '
        'lblContainerVal
        '
        Me.lblContainerVal.AutoSize = True
        Me.lblContainerVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContainerVal.ForeColor = System.Drawing.Color.White
        Me.lblContainerVal.Location = New System.Drawing.Point(113, 299)
        Me.lblContainerVal.Name = "lblContainerVal"
        Me.lblContainerVal.Size = New System.Drawing.Size(61, 14)
        Me.lblContainerVal.TabIndex = 56
        Me.lblContainerVal.Text = "Container"
        '
        'lblTranslation2Val
        '
        Me.lblTranslation2Val.AutoSize = True
        Me.lblTranslation2Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTranslation2Val.ForeColor = System.Drawing.Color.White
        Me.lblTranslation2Val.Location = New System.Drawing.Point(114, 161)
        Me.lblTranslation2Val.Name = "lblTranslation2Val"
        Me.lblTranslation2Val.Size = New System.Drawing.Size(75, 14)
        Me.lblTranslation2Val.TabIndex = 54
        Me.lblTranslation2Val.Text = "Translation2"
        '
        'lblTranslation2
        '
        Me.lblTranslation2.AutoSize = True
        Me.lblTranslation2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTranslation2.ForeColor = System.Drawing.Color.White
        Me.lblTranslation2.Location = New System.Drawing.Point(42, 161)
        Me.lblTranslation2.Name = "lblTranslation2"
        Me.lblTranslation2.Size = New System.Drawing.Size(60, 14)
        Me.lblTranslation2.TabIndex = 53
        Me.lblTranslation2.Text = "Translation"
        '
        'lblExplanation2Val
        '
        Me.lblExplanation2Val.AutoSize = True
        Me.lblExplanation2Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation2Val.ForeColor = System.Drawing.Color.White
        Me.lblExplanation2Val.Location = New System.Drawing.Point(114, 136)
        Me.lblExplanation2Val.Name = "lblExplanation2Val"
        Me.lblExplanation2Val.Size = New System.Drawing.Size(75, 14)
        Me.lblExplanation2Val.TabIndex = 52
        Me.lblExplanation2Val.Text = "Explanation2"
        '
        'lblTrailCode
        '
        Me.lblTrailCode.AutoSize = True
        Me.lblTrailCode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrailCode.ForeColor = System.Drawing.Color.White
        Me.lblTrailCode.Location = New System.Drawing.Point(42, 136)
        Me.lblTrailCode.Name = "lblTrailCode"
        Me.lblTrailCode.Size = New System.Drawing.Size(55, 14)
        Me.lblTrailCode.TabIndex = 51
        Me.lblTrailCode.Text = "Trail Code"
        '
        'lblTranslationVal
        '
        Me.lblTranslationVal.AutoSize = True
        Me.lblTranslationVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTranslationVal.ForeColor = System.Drawing.Color.White
        Me.lblTranslationVal.Location = New System.Drawing.Point(113, 112)
        Me.lblTranslationVal.Name = "lblTranslationVal"
        Me.lblTranslationVal.Size = New System.Drawing.Size(69, 14)
        Me.lblTranslationVal.TabIndex = 50
        Me.lblTranslationVal.Text = "Translation"
        '
        'lblTranslation
        '
        Me.lblTranslation.AutoSize = True
        Me.lblTranslation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTranslation.ForeColor = System.Drawing.Color.White
        Me.lblTranslation.Location = New System.Drawing.Point(41, 112)
        Me.lblTranslation.Name = "lblTranslation"
        Me.lblTranslation.Size = New System.Drawing.Size(60, 14)
        Me.lblTranslation.TabIndex = 49
        Me.lblTranslation.Text = "Translation"
        '
        'lblExplanationVal
        '
        Me.lblExplanationVal.AutoSize = True
        Me.lblExplanationVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanationVal.ForeColor = System.Drawing.Color.White
        Me.lblExplanationVal.Location = New System.Drawing.Point(113, 89)
        Me.lblExplanationVal.Name = "lblExplanationVal"
        Me.lblExplanationVal.Size = New System.Drawing.Size(69, 14)
        Me.lblExplanationVal.TabIndex = 48
        Me.lblExplanationVal.Text = "Explanation"
        '
        'lblExplanation
        '
        Me.lblExplanation.AutoSize = True
        Me.lblExplanation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplanation.ForeColor = System.Drawing.Color.White
        Me.lblExplanation.Location = New System.Drawing.Point(41, 89)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(62, 14)
        Me.lblExplanation.TabIndex = 47
        Me.lblExplanation.Text = "Explanation"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.White
        Me.lblInfo.Location = New System.Drawing.Point(331, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(32, 18)
        Me.lblInfo.TabIndex = 46
        Me.lblInfo.Text = "Info"
        '
        'lblTargetsVal
        '
        Me.lblTargetsVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargetsVal.ForeColor = System.Drawing.Color.White
        Me.lblTargetsVal.Location = New System.Drawing.Point(113, 391)
        Me.lblTargetsVal.Name = "lblTargetsVal"
        Me.lblTargetsVal.Size = New System.Drawing.Size(263, 90)
        Me.lblTargetsVal.TabIndex = 45
        Me.lblTargetsVal.Text = "Targets"
        '
        'lblGuidanceVal
        '
        Me.lblGuidanceVal.AutoSize = True
        Me.lblGuidanceVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuidanceVal.ForeColor = System.Drawing.Color.White
        Me.lblGuidanceVal.Location = New System.Drawing.Point(113, 367)
        Me.lblGuidanceVal.Name = "lblGuidanceVal"
        Me.lblGuidanceVal.Size = New System.Drawing.Size(58, 14)
        Me.lblGuidanceVal.TabIndex = 44
        Me.lblGuidanceVal.Text = "Guidance"
        '
        'lblFuseVal
        '
        Me.lblFuseVal.AutoSize = True
        Me.lblFuseVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuseVal.ForeColor = System.Drawing.Color.White
        Me.lblFuseVal.Location = New System.Drawing.Point(113, 343)
        Me.lblFuseVal.Name = "lblFuseVal"
        Me.lblFuseVal.Size = New System.Drawing.Size(34, 14)
        Me.lblFuseVal.TabIndex = 43
        Me.lblFuseVal.Text = "Fuse"
        '
        'lblTargets
        '
        Me.lblTargets.AutoSize = True
        Me.lblTargets.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTargets.ForeColor = System.Drawing.Color.White
        Me.lblTargets.Location = New System.Drawing.Point(41, 391)
        Me.lblTargets.Name = "lblTargets"
        Me.lblTargets.Size = New System.Drawing.Size(44, 14)
        Me.lblTargets.TabIndex = 42
        Me.lblTargets.Text = "Targets"
        '
        'lblGuidance
        '
        Me.lblGuidance.AutoSize = True
        Me.lblGuidance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuidance.ForeColor = System.Drawing.Color.White
        Me.lblGuidance.Location = New System.Drawing.Point(41, 367)
        Me.lblGuidance.Name = "lblGuidance"
        Me.lblGuidance.Size = New System.Drawing.Size(53, 14)
        Me.lblGuidance.TabIndex = 41
        Me.lblGuidance.Text = "Guidance"
        '
        'lblFuse
        '
        Me.lblFuse.AutoSize = True
        Me.lblFuse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuse.ForeColor = System.Drawing.Color.White
        Me.lblFuse.Location = New System.Drawing.Point(41, 343)
        Me.lblFuse.Name = "lblFuse"
        Me.lblFuse.Size = New System.Drawing.Size(31, 14)
        Me.lblFuse.TabIndex = 40
        Me.lblFuse.Text = "Fuse"
        '
        'lblWarheadVal
        '
        Me.lblWarheadVal.AutoSize = True
        Me.lblWarheadVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarheadVal.ForeColor = System.Drawing.Color.White
        Me.lblWarheadVal.Location = New System.Drawing.Point(113, 319)
        Me.lblWarheadVal.Name = "lblWarheadVal"
        Me.lblWarheadVal.Size = New System.Drawing.Size(55, 14)
        Me.lblWarheadVal.TabIndex = 39
        Me.lblWarheadVal.Text = "Warhead"
        '
        'lblDragVal
        '
        Me.lblDragVal.AutoSize = True
        Me.lblDragVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDragVal.ForeColor = System.Drawing.Color.White
        Me.lblDragVal.Location = New System.Drawing.Point(113, 279)
        Me.lblDragVal.Name = "lblDragVal"
        Me.lblDragVal.Size = New System.Drawing.Size(34, 14)
        Me.lblDragVal.TabIndex = 38
        Me.lblDragVal.Text = "0.165"
        '
        'lblBlastRadiusVal
        '
        Me.lblBlastRadiusVal.AutoSize = True
        Me.lblBlastRadiusVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlastRadiusVal.ForeColor = System.Drawing.Color.White
        Me.lblBlastRadiusVal.Location = New System.Drawing.Point(113, 255)
        Me.lblBlastRadiusVal.Name = "lblBlastRadiusVal"
        Me.lblBlastRadiusVal.Size = New System.Drawing.Size(25, 14)
        Me.lblBlastRadiusVal.TabIndex = 37
        Me.lblBlastRadiusVal.Text = "500"
        '
        'lblDamageVal
        '
        Me.lblDamageVal.AutoSize = True
        Me.lblDamageVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDamageVal.ForeColor = System.Drawing.Color.White
        Me.lblDamageVal.Location = New System.Drawing.Point(113, 231)
        Me.lblDamageVal.Name = "lblDamageVal"
        Me.lblDamageVal.Size = New System.Drawing.Size(51, 14)
        Me.lblDamageVal.TabIndex = 36
        Me.lblDamageVal.Text = "Damage"
        '
        'lblWeightVal
        '
        Me.lblWeightVal.AutoSize = True
        Me.lblWeightVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeightVal.ForeColor = System.Drawing.Color.White
        Me.lblWeightVal.Location = New System.Drawing.Point(113, 207)
        Me.lblWeightVal.Name = "lblWeightVal"
        Me.lblWeightVal.Size = New System.Drawing.Size(45, 14)
        Me.lblWeightVal.TabIndex = 35
        Me.lblWeightVal.Text = "Weight"
        '
        'lblTypeVal
        '
        Me.lblTypeVal.AutoSize = True
        Me.lblTypeVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeVal.ForeColor = System.Drawing.Color.White
        Me.lblTypeVal.Location = New System.Drawing.Point(113, 183)
        Me.lblTypeVal.Name = "lblTypeVal"
        Me.lblTypeVal.Size = New System.Drawing.Size(34, 14)
        Me.lblTypeVal.TabIndex = 34
        Me.lblTypeVal.Text = "Type"
        '
        'lblCountryVal
        '
        Me.lblCountryVal.AutoSize = True
        Me.lblCountryVal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountryVal.ForeColor = System.Drawing.Color.White
        Me.lblCountryVal.Location = New System.Drawing.Point(113, 66)
        Me.lblCountryVal.Name = "lblCountryVal"
        Me.lblCountryVal.Size = New System.Drawing.Size(51, 14)
        Me.lblCountryVal.TabIndex = 33
        Me.lblCountryVal.Text = "Country"
        '
        'lblNameVal
        '
        Me.lblNameVal.AutoSize = True
        Me.lblNameVal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameVal.ForeColor = System.Drawing.Color.White
        Me.lblNameVal.Location = New System.Drawing.Point(41, 37)
        Me.lblNameVal.Name = "lblNameVal"
        Me.lblNameVal.Size = New System.Drawing.Size(53, 19)
        Me.lblNameVal.TabIndex = 32
        Me.lblNameVal.Text = "Name"
        '
        'lblWarhead
        '
        Me.lblWarhead.AutoSize = True
        Me.lblWarhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarhead.ForeColor = System.Drawing.Color.White
        Me.lblWarhead.Location = New System.Drawing.Point(41, 319)
        Me.lblWarhead.Name = "lblWarhead"
        Me.lblWarhead.Size = New System.Drawing.Size(51, 14)
        Me.lblWarhead.TabIndex = 31
        Me.lblWarhead.Text = "Warhead"
        '
        'lblDrag
        '
        Me.lblDrag.AutoSize = True
        Me.lblDrag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrag.ForeColor = System.Drawing.Color.White
        Me.lblDrag.Location = New System.Drawing.Point(41, 279)
        Me.lblDrag.Name = "lblDrag"
        Me.lblDrag.Size = New System.Drawing.Size(30, 14)
        Me.lblDrag.TabIndex = 30
        Me.lblDrag.Text = "Drag"
        '
        'lblBlastRadius
        '
        Me.lblBlastRadius.AutoSize = True
        Me.lblBlastRadius.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlastRadius.ForeColor = System.Drawing.Color.White
        Me.lblBlastRadius.Location = New System.Drawing.Point(41, 255)
        Me.lblBlastRadius.Name = "lblBlastRadius"
        Me.lblBlastRadius.Size = New System.Drawing.Size(64, 14)
        Me.lblBlastRadius.TabIndex = 29
        Me.lblBlastRadius.Text = "BlastRadius"
        '
        'lblDamage
        '
        Me.lblDamage.AutoSize = True
        Me.lblDamage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDamage.ForeColor = System.Drawing.Color.White
        Me.lblDamage.Location = New System.Drawing.Point(41, 231)
        Me.lblDamage.Name = "lblDamage"
        Me.lblDamage.Size = New System.Drawing.Size(46, 14)
        Me.lblDamage.TabIndex = 28
        Me.lblDamage.Text = "Damage"
        '
        'lblWeight
        '
        Me.lblWeight.AutoSize = True
        Me.lblWeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeight.ForeColor = System.Drawing.Color.White
        Me.lblWeight.Location = New System.Drawing.Point(41, 207)
        Me.lblWeight.Name = "lblWeight"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
