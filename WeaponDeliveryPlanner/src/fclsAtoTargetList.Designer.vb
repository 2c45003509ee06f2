<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsAtoTargetList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCurrTime = New System.Windows.Forms.Label()
        Me.dgvTgtListUnits = New System.Windows.Forms.DataGridView()
        Me.clmUnitId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmTarget = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmTot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmUnitLat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmUnitLong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmPackage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmFlight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmAc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmSquadron = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmAirbase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmTakeoff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblInfoRed = New System.Windows.Forms.Label()
        Me.lblInfoBlue = New System.Windows.Forms.Label()
        Me.dgvTgtListObjectives = New System.Windows.Forms.DataGridView()
        Me.clmObjId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmObjTarget = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmObjLat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmObjLong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.lblObjectives = New System.Windows.Forms.Label()
        Me.lblInfoOnly = New System.Windows.Forms.Label()
        CType(Me.dgvTgtListUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTgtListObjectives, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCurrTime
        '
        Me.lblCurrTime.AutoSize = True
        Me.lblCurrTime.ForeColor = System.Drawing.Color.White
        Me.lblCurrTime.Location = New System.Drawing.Point(146, 38)
        Me.lblCurrTime.Name = "lblCurrTime"
        Me.lblCurrTime.Size = New System.Drawing.Size(50, 14)
        Me.lblCurrTime.TabIndex = 5
        Me.lblCurrTime.Text = "CurrTime"
        '
        'dgvTgtListUnits
        '
        Me.dgvTgtListUnits.AllowUserToAddRows = False
        Me.dgvTgtListUnits.AllowUserToDeleteRows = False
        Me.dgvTgtListUnits.AllowUserToResizeColumns = False
        Me.dgvTgtListUnits.AllowUserToResizeRows = False
        Me.dgvTgtListUnits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTgtListUnits.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmUnitId, Me.clmTarget, Me.clmTot, Me.clmUnitLat, Me.clmUnitLong, Me.clmPackage, Me.clmFlight, Me.clmAc, Me.clmType, Me.clmSquadron, Me.clmAirbase, Me.clmTakeoff})
        Me.dgvTgtListUnits.Location = New System.Drawing.Point(12, 61)
        Me.dgvTgtListUnits.Name = "dgvTgtListUnits"
        Me.dgvTgtListUnits.RowHeadersVisible = False
        Me.dgvTgtListUnits.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTgtListUnits.Size = New System.Drawing.Size(937, 330)
        Me.dgvTgtListUnits.TabIndex = 6
        '
        'clmUnitId
        '
        Me.clmUnitId.HeaderText = "Nr"
        Me.clmUnitId.Name = "clmUnitId"
        Me.clmUnitId.Width = 40
        '
        'clmTarget
        '
        Me.clmTarget.HeaderText = "TARGET"
        Me.clmTarget.Name = "clmTarget"
        Me.clmTarget.Width = 150
        '
        'clmTot
        '
        Me.clmTot.HeaderText = "TOT"
        Me.clmTot.Name = "clmTot"
        Me.clmTot.Width = 70
        '
        'clmUnitLat
        '
        Me.clmUnitLat.HeaderText = "Lat"
        Me.clmUnitLat.Name = "clmUnitLat"
        Me.clmUnitLat.Width = 66
        '
        'clmUnitLong
        '
        Me.clmUnitLong.HeaderText = "Long"
        Me.clmUnitLong.Name = "clmUnitLong"
        Me.clmUnitLong.Width = 66
        '
        'clmPackage
        '
        Me.clmPackage.HeaderText = "Package"
        Me.clmPackage.Name = "clmPackage"
        Me.clmPackage.Width = 54
        '
        'clmFlight
        '
        Me.clmFlight.HeaderText = "Flight"
        Me.clmFlight.Name = "clmFlight"
        Me.clmFlight.Width = 60
        '
        'clmAc
        '
        Me.clmAc.HeaderText = "Aircraft"
        Me.clmAc.Name = "clmAc"
        Me.clmAc.Width = 80
        '
        'clmType
        '
        Me.clmType.HeaderText = "Type"
        Me.clmType.Name = "clmType"
        Me.clmType.Width = 80
        '
        'clmSquadron
        '
        Me.clmSquadron.HeaderText = "Squadron"
        Me.clmSquadron.Name = "clmSquadron"
        Me.clmSquadron.Width = 60
        '
        'clmAirbase
        '
        Me.clmAirbase.HeaderText = "Airbase"
        Me.clmAirbase.Name = "clmAirbase"
        Me.clmAirbase.Width = 120
        '
        'clmTakeoff
        '
        Me.clmTakeoff.HeaderText = "TakeOff"
        Me.clmTakeoff.Name = "clmTakeoff"
        Me.clmTakeoff.Width = 70
        '
        'lblInfoRed
        '
        Me.lblInfoRed.BackColor = System.Drawing.Color.Red
        Me.lblInfoRed.Location = New System.Drawing.Point(857, 11)
        Me.lblInfoRed.Name = "lblInfoRed"
        Me.lblInfoRed.Size = New System.Drawing.Size(92, 16)
        Me.lblInfoRed.TabIndex = 7
        Me.lblInfoRed.Text = "TOT has passed"
        Me.lblInfoRed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfoBlue
        '
        Me.lblInfoBlue.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblInfoBlue.Location = New System.Drawing.Point(857, 32)
        Me.lblInfoBlue.Name = "lblInfoBlue"
        Me.lblInfoBlue.Size = New System.Drawing.Size(92, 16)
        Me.lblInfoBlue.TabIndex = 8
        Me.lblInfoBlue.Text = "Flight is airborne"
        Me.lblInfoBlue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvTgtListObjectives
        '
        Me.dgvTgtListObjectives.AllowUserToAddRows = False
        Me.dgvTgtListObjectives.AllowUserToDeleteRows = False
        Me.dgvTgtListObjectives.AllowUserToResizeColumns = False
        Me.dgvTgtListObjectives.AllowUserToResizeRows = False
        Me.dgvTgtListObjectives.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTgtListObjectives.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmObjId, Me.clmObjTarget, Me.DataGridViewTextBoxColumn2, Me.clmObjLat, Me.clmObjLong, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.dgvTgtListObjectives.Location = New System.Drawing.Point(12, 430)
        Me.dgvTgtListObjectives.Name = "dgvTgtListObjectives"
        Me.dgvTgtListObjectives.RowHeadersVisible = False
        Me.dgvTgtListObjectives.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTgtListObjectives.Size = New System.Drawing.Size(937, 330)
        Me.dgvTgtListObjectives.TabIndex = 9
        '
        'clmObjId
        '
        Me.clmObjId.HeaderText = "Nr"
        Me.clmObjId.Name = "clmObjId"
        Me.clmObjId.Width = 40
        '
        'clmObjTarget
        '
        Me.clmObjTarget.HeaderText = "TARGET"
        Me.clmObjTarget.Name = "clmObjTarget"
        Me.clmObjTarget.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "TOT"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'clmObjLat
        '
        Me.clmObjLat.HeaderText = "Lat"
        Me.clmObjLat.Name = "clmObjLat"
        Me.clmObjLat.Width = 66
        '
        'clmObjLong
        '
        Me.clmObjLong.HeaderText = "Long"
        Me.clmObjLong.Name = "clmObjLong"
        Me.clmObjLong.Width = 66
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Package"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 54
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Flight"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Aircraft"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Squadron"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Airbase"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "TakeOff"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.ForeColor = System.Drawing.Color.White
        Me.lblUnits.Location = New System.Drawing.Point(21, 44)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(31, 14)
        Me.lblUnits.TabIndex = 10
        Me.lblUnits.Text = "Units"
        '
        'lblObjectives
        '
        Me.lblObjectives.AutoSize = True
        Me.lblObjectives.ForeColor = System.Drawing.Color.White
        Me.lblObjectives.Location = New System.Drawing.Point(21, 413)
        Me.lblObjectives.Name = "lblObjectives"
        Me.lblObjectives.Size = New System.Drawing.Size(58, 14)
        Me.lblObjectives.TabIndex = 11
        Me.lblObjectives.Text = "Objectives"
        '
        'lblInfoOnly
        '
        Me.lblInfoOnly.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfoOnly.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoOnly.ForeColor = System.Drawing.Color.White
        Me.lblInfoOnly.Location = New System.Drawing.Point(294, 9)
        Me.lblInfoOnly.Name = "lblInfoOnly"
        Me.lblInfoOnly.Size = New System.Drawing.Size(424, 40)
        Me.lblInfoOnly.TabIndex = 12
        Me.lblInfoOnly.Text = "This is a list of targets which your side has flights tasked to attack."
        Me.lblInfoOnly.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fclsAtoTargetList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(963, 769)
        Me.Controls.Add(Me.lblInfoOnly)
        Me.Controls.Add(Me.lblObjectives)
        Me.Controls.Add(Me.lblUnits)
        Me.Controls.Add(Me.dgvTgtListObjectives)
        Me.Controls.Add(Me.lblInfoBlue)
        Me.Controls.Add(Me.lblInfoRed)
        Me.Controls.Add(Me.dgvTgtListUnits)
        Me.Controls.Add(Me.lblCurrTime)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fclsAtoTargetList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ATO Target List"
        CType(Me.dgvTgtListUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTgtListObjectives, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCurrTime As System.Windows.Forms.Label
    Friend WithEvents dgvTgtListUnits As System.Windows.Forms.DataGridView
    Friend WithEvents lblInfoRed As System.Windows.Forms.Label
    Friend WithEvents lblInfoBlue As System.Windows.Forms.Label
    Friend WithEvents dgvTgtListObjectives As System.Windows.Forms.DataGridView
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents lblObjectives As System.Windows.Forms.Label
    Friend WithEvents lblInfoOnly As System.Windows.Forms.Label
    Friend WithEvents clmUnitId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmTarget As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmTot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmUnitLat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmUnitLong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmPackage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmFlight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmAc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmSquadron As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmAirbase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmTakeoff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmObjId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmObjTarget As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmObjLat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmObjLong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
