<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsSettings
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
        Me.btnApply = New System.Windows.Forms.Button()
        Me.chb1280 = New System.Windows.Forms.CheckBox()
        Me.chb1600 = New System.Windows.Forms.CheckBox()
        Me.chb1920 = New System.Windows.Forms.CheckBox()
        Me.lblDatacardPath = New System.Windows.Forms.Label()
        Me.lblDir = New System.Windows.Forms.Label()
        Me.btnBrowseDatacard = New System.Windows.Forms.Button()
        Me.chbWindowLoc = New System.Windows.Forms.CheckBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.grpScreen = New System.Windows.Forms.GroupBox()
        Me.btnResetSide = New System.Windows.Forms.Button()
        Me.grpFalconLoction = New System.Windows.Forms.GroupBox()
        Me.lblBuildValue = New System.Windows.Forms.Label()
        Me.lblBuild = New System.Windows.Forms.Label()
        Me.lblWeatherFileVal = New System.Windows.Forms.Label()
        Me.lblWeatherFile = New System.Windows.Forms.Label()
        Me.lblDatabaseLocVal = New System.Windows.Forms.Label()
        Me.lblDatabaseLoc = New System.Windows.Forms.Label()
        Me.btnBrowseTdf = New System.Windows.Forms.Button()
        Me.lblTdfLoc = New System.Windows.Forms.Label()
        Me.lblTdf = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.lblFalconLoc = New System.Windows.Forms.Label()
        Me.txtFalconLoc = New System.Windows.Forms.TextBox()
        Me.chbA4 = New System.Windows.Forms.CheckBox()
        Me.grpPicSize = New System.Windows.Forms.GroupBox()
        Me.chbA5 = New System.Windows.Forms.CheckBox()
        Me.chbShowTooltips = New System.Windows.Forms.CheckBox()
        Me.chbForceWdpMap = New System.Windows.Forms.CheckBox()
        Me.chbLargeMap = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chbAutoLoadLastMission = New System.Windows.Forms.CheckBox()
        Me.chbKneeUpdater = New System.Windows.Forms.CheckBox()
        Me.grpScreen.SuspendLayout()
        Me.grpFalconLoction.SuspendLayout()
        Me.grpPicSize.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Silver
        Me.btnApply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(830, 459)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(85, 36)
        Me.btnApply.TabIndex = 1
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'chb1280
        '
        Me.chb1280.AutoSize = True
        Me.chb1280.ForeColor = System.Drawing.Color.White
        Me.chb1280.Location = New System.Drawing.Point(15, 19)
        Me.chb1280.Name = "chb1280"
        Me.chb1280.Size = New System.Drawing.Size(74, 18)
        Me.chb1280.TabIndex = 2
        Me.chb1280.Text = "1280x960"
        Me.chb1280.UseVisualStyleBackColor = True
        '
        'chb1600
        '
        Me.chb1600.AutoSize = True
        Me.chb1600.ForeColor = System.Drawing.Color.White
        Me.chb1600.Location = New System.Drawing.Point(15, 43)
        Me.chb1600.Name = "chb1600"
        Me.chb1600.Size = New System.Drawing.Size(80, 18)
        Me.chb1600.TabIndex = 3
        Me.chb1600.Text = "1600x1200"
        Me.chb1600.UseVisualStyleBackColor = True
        '
        'chb1920
        '
        Me.chb1920.AutoSize = True
        Me.chb1920.ForeColor = System.Drawing.Color.White
        Me.chb1920.Location = New System.Drawing.Point(15, 67)
        Me.chb1920.Name = "chb1920"
        Me.chb1920.Size = New System.Drawing.Size(80, 18)
        Me.chb1920.TabIndex = 4
        Me.chb1920.Text = "1920x1080"
        Me.chb1920.UseVisualStyleBackColor = True
        '
        'lblDatacardPath
        '
        Me.lblDatacardPath.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblDatacardPath.ForeColor = System.Drawing.Color.White
        Me.lblDatacardPath.Location = New System.Drawing.Point(31, 418)
        Me.lblDatacardPath.Name = "lblDatacardPath"
        Me.lblDatacardPath.Size = New System.Drawing.Size(893, 13)
        Me.lblDatacardPath.TabIndex = 5
        Me.lblDatacardPath.Text = "lblDatacardPath"
        '
        'lblDir
        '
        Me.lblDir.AutoSize = True
        Me.lblDir.ForeColor = System.Drawing.Color.White
        Me.lblDir.Location = New System.Drawing.Point(110, 394)
        Me.lblDir.Name = "lblDir"
        Me.lblDir.Size = New System.Drawing.Size(97, 14)
        Me.lblDir.TabIndex = 6
        Me.lblDir.Text = "Datacard directory"
        '
        'btnBrowseDatacard
        '
        Me.btnBrowseDatacard.Location = New System.Drawing.Point(27, 390)
        Me.btnBrowseDatacard.Name = "btnBrowseDatacard"
        Me.btnBrowseDatacard.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseDatacard.TabIndex = 7
        Me.btnBrowseDatacard.Text = "Browse"
        Me.btnBrowseDatacard.UseVisualStyleBackColor = True
        '
        'chbWindowLoc
        '
        Me.chbWindowLoc.AutoSize = True
        Me.chbWindowLoc.ForeColor = System.Drawing.Color.White
        Me.chbWindowLoc.Location = New System.Drawing.Point(355, 333)
        Me.chbWindowLoc.Name = "chbWindowLoc"
        Me.chbWindowLoc.Size = New System.Drawing.Size(227, 18)
        Me.chbWindowLoc.TabIndex = 8
        Me.chbWindowLoc.Text = "Save main window location when closing"
        Me.chbWindowLoc.UseVisualStyleBackColor = True
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(12, 14)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(120, 32)
        Me.lblName.TabIndex = 38
        Me.lblName.Text = "Settings"
        '
        'grpScreen
        '
        Me.grpScreen.Controls.Add(Me.chb1280)
        Me.grpScreen.Controls.Add(Me.chb1600)
        Me.grpScreen.Controls.Add(Me.chb1920)
        Me.grpScreen.ForeColor = System.Drawing.Color.White
        Me.grpScreen.Location = New System.Drawing.Point(19, 242)
        Me.grpScreen.Name = "grpScreen"
        Me.grpScreen.Size = New System.Drawing.Size(109, 93)
        Me.grpScreen.TabIndex = 39
        Me.grpScreen.TabStop = False
        Me.grpScreen.Text = "Screen size"
        '
        'btnResetSide
        '
        Me.btnResetSide.Location = New System.Drawing.Point(27, 460)
        Me.btnResetSide.Name = "btnResetSide"
        Me.btnResetSide.Size = New System.Drawing.Size(75, 23)
        Me.btnResetSide.TabIndex = 40
        Me.btnResetSide.Text = "Reset Side"
        Me.btnResetSide.UseVisualStyleBackColor = True
        '
        'grpFalconLoction
        '
        Me.grpFalconLoction.BackColor = System.Drawing.Color.Transparent
        Me.grpFalconLoction.Controls.Add(Me.lblBuildValue)
        Me.grpFalconLoction.Controls.Add(Me.lblBuild)
        Me.grpFalconLoction.Controls.Add(Me.lblWeatherFileVal)
        Me.grpFalconLoction.Controls.Add(Me.lblWeatherFile)
        Me.grpFalconLoction.Controls.Add(Me.lblDatabaseLocVal)
        Me.grpFalconLoction.Controls.Add(Me.lblDatabaseLoc)
        Me.grpFalconLoction.Controls.Add(Me.btnBrowseTdf)
        Me.grpFalconLoction.Controls.Add(Me.lblTdfLoc)
        Me.grpFalconLoction.Controls.Add(Me.lblTdf)
        Me.grpFalconLoction.Controls.Add(Me.btnBrowse)
        Me.grpFalconLoction.Controls.Add(Me.lblFalconLoc)
        Me.grpFalconLoction.Controls.Add(Me.txtFalconLoc)
        Me.grpFalconLoction.ForeColor = System.Drawing.Color.White
        Me.grpFalconLoction.Location = New System.Drawing.Point(18, 59)
        Me.grpFalconLoction.Name = "grpFalconLoction"
        Me.grpFalconLoction.Size = New System.Drawing.Size(907, 167)
        Me.grpFalconLoction.TabIndex = 466
        Me.grpFalconLoction.TabStop = False
        '
        'lblBuildValue
        '
        Me.lblBuildValue.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBuildValue.Location = New System.Drawing.Point(95, 44)
        Me.lblBuildValue.Name = "lblBuildValue"
        Me.lblBuildValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBuildValue.Size = New System.Drawing.Size(705, 19)
        Me.lblBuildValue.TabIndex = 462
        Me.lblBuildValue.Text = "lblBuildValue"
        Me.lblBuildValue.UseCompatibleTextRendering = True
        '
        'lblBuild
        '
        Me.lblBuild.AutoSize = True
        Me.lblBuild.Location = New System.Drawing.Point(56, 46)
        Me.lblBuild.Name = "lblBuild"
        Me.lblBuild.Size = New System.Drawing.Size(33, 14)
        Me.lblBuild.TabIndex = 461
        Me.lblBuild.Text = "Build:"
        '
        'lblWeatherFileVal
        '
        Me.lblWeatherFileVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblWeatherFileVal.Location = New System.Drawing.Point(95, 140)
        Me.lblWeatherFileVal.Name = "lblWeatherFileVal"
        Me.lblWeatherFileVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWeatherFileVal.Size = New System.Drawing.Size(795, 19)
        Me.lblWeatherFileVal.TabIndex = 460
        Me.lblWeatherFileVal.Text = "lblWeatherFileVal"
        Me.lblWeatherFileVal.UseCompatibleTextRendering = True
        '
        'lblWeatherFile
        '
        Me.lblWeatherFile.AutoSize = True
        Me.lblWeatherFile.Location = New System.Drawing.Point(19, 142)
        Me.lblWeatherFile.Name = "lblWeatherFile"
        Me.lblWeatherFile.Size = New System.Drawing.Size(70, 14)
        Me.lblWeatherFile.TabIndex = 459
        Me.lblWeatherFile.Text = "Weather File:"
        '
        'lblDatabaseLocVal
        '
        Me.lblDatabaseLocVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDatabaseLocVal.Location = New System.Drawing.Point(95, 110)
        Me.lblDatabaseLocVal.Name = "lblDatabaseLocVal"
        Me.lblDatabaseLocVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatabaseLocVal.Size = New System.Drawing.Size(795, 19)
        Me.lblDatabaseLocVal.TabIndex = 458
        Me.lblDatabaseLocVal.Text = "lblDatabaseLocVal"
        Me.lblDatabaseLocVal.UseCompatibleTextRendering = True
        '
        'lblDatabaseLoc
        '
        Me.lblDatabaseLoc.AutoSize = True
        Me.lblDatabaseLoc.Location = New System.Drawing.Point(21, 112)
        Me.lblDatabaseLoc.Name = "lblDatabaseLoc"
        Me.lblDatabaseLoc.Size = New System.Drawing.Size(68, 14)
        Me.lblDatabaseLoc.TabIndex = 457
        Me.lblDatabaseLoc.Text = "DB Location:"
        '
        'btnBrowseTdf
        '
        Me.btnBrowseTdf.BackColor = System.Drawing.Color.Silver
        Me.btnBrowseTdf.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBrowseTdf.ForeColor = System.Drawing.Color.Black
        Me.btnBrowseTdf.Location = New System.Drawing.Point(806, 74)
        Me.btnBrowseTdf.Name = "btnBrowseTdf"
        Me.btnBrowseTdf.Size = New System.Drawing.Size(84, 28)
        Me.btnBrowseTdf.TabIndex = 456
        Me.btnBrowseTdf.Text = "Browse"
        Me.btnBrowseTdf.UseVisualStyleBackColor = False
        '
        'lblTdfLoc
        '
        Me.lblTdfLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTdfLoc.Location = New System.Drawing.Point(95, 79)
        Me.lblTdfLoc.Name = "lblTdfLoc"
        Me.lblTdfLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTdfLoc.Size = New System.Drawing.Size(705, 19)
        Me.lblTdfLoc.TabIndex = 455
        Me.lblTdfLoc.Text = "lblTdfValue"
        Me.lblTdfLoc.UseCompatibleTextRendering = True
        '
        'lblTdf
        '
        Me.lblTdf.AutoSize = True
        Me.lblTdf.Location = New System.Drawing.Point(19, 81)
        Me.lblTdf.Name = "lblTdf"
        Me.lblTdf.Size = New System.Drawing.Size(70, 14)
        Me.lblTdf.TabIndex = 454
        Me.lblTdf.Text = "Tdf Location:"
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.Silver
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBrowse.ForeColor = System.Drawing.Color.Black
        Me.btnBrowse.Location = New System.Drawing.Point(806, 16)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(84, 28)
        Me.btnBrowse.TabIndex = 453
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = False
        '
        'lblFalconLoc
        '
        Me.lblFalconLoc.AutoSize = True
        Me.lblFalconLoc.Location = New System.Drawing.Point(6, 23)
        Me.lblFalconLoc.Name = "lblFalconLoc"
        Me.lblFalconLoc.Size = New System.Drawing.Size(86, 14)
        Me.lblFalconLoc.TabIndex = 0
        Me.lblFalconLoc.Text = "Falcon Location:"
        '
        'txtFalconLoc
        '
        Me.txtFalconLoc.Enabled = False
        Me.txtFalconLoc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtFalconLoc.Location = New System.Drawing.Point(95, 19)
        Me.txtFalconLoc.Name = "txtFalconLoc"
        Me.txtFalconLoc.Size = New System.Drawing.Size(705, 22)
        Me.txtFalconLoc.TabIndex = 452
        '
        'chbA4
        '
        Me.chbA4.AutoSize = True
        Me.chbA4.Location = New System.Drawing.Point(16, 19)
        Me.chbA4.Name = "chbA4"
        Me.chbA4.Size = New System.Drawing.Size(63, 18)
        Me.chbA4.TabIndex = 467
        Me.chbA4.Text = "A4 size"
        Me.chbA4.UseVisualStyleBackColor = True
        '
        'grpPicSize
        '
        Me.grpPicSize.Controls.Add(Me.chbKneeUpdater)
        Me.grpPicSize.Controls.Add(Me.chbA5)
        Me.grpPicSize.Controls.Add(Me.chbA4)
        Me.grpPicSize.ForeColor = System.Drawing.Color.White
        Me.grpPicSize.Location = New System.Drawing.Point(142, 242)
        Me.grpPicSize.Name = "grpPicSize"
        Me.grpPicSize.Size = New System.Drawing.Size(149, 93)
        Me.grpPicSize.TabIndex = 468
        Me.grpPicSize.TabStop = False
        Me.grpPicSize.Text = "Saved Picture Size"
        '
        'chbA5
        '
        Me.chbA5.AutoSize = True
        Me.chbA5.Location = New System.Drawing.Point(16, 43)
        Me.chbA5.Name = "chbA5"
        Me.chbA5.Size = New System.Drawing.Size(63, 18)
        Me.chbA5.TabIndex = 468
        Me.chbA5.Text = "A5 size"
        Me.chbA5.UseVisualStyleBackColor = True
        '
        'chbShowTooltips
        '
        Me.chbShowTooltips.AutoSize = True
        Me.chbShowTooltips.ForeColor = System.Drawing.Color.White
        Me.chbShowTooltips.Location = New System.Drawing.Point(355, 309)
        Me.chbShowTooltips.Name = "chbShowTooltips"
        Me.chbShowTooltips.Size = New System.Drawing.Size(221, 18)
        Me.chbShowTooltips.TabIndex = 469
        Me.chbShowTooltips.Text = "Show Tooltips (Only in DTC tab for now)"
        Me.chbShowTooltips.UseVisualStyleBackColor = True
        '
        'chbForceWdpMap
        '
        Me.chbForceWdpMap.AutoSize = True
        Me.chbForceWdpMap.ForeColor = System.Drawing.Color.White
        Me.chbForceWdpMap.Location = New System.Drawing.Point(355, 357)
        Me.chbForceWdpMap.Name = "chbForceWdpMap"
        Me.chbForceWdpMap.Size = New System.Drawing.Size(103, 18)
        Me.chbForceWdpMap.TabIndex = 470
        Me.chbForceWdpMap.Text = "Force WDP Map"
        Me.chbForceWdpMap.UseVisualStyleBackColor = True
        Me.chbForceWdpMap.Visible = False
        '
        'chbLargeMap
        '
        Me.chbLargeMap.AutoSize = True
        Me.chbLargeMap.ForeColor = System.Drawing.Color.White
        Me.chbLargeMap.Location = New System.Drawing.Point(355, 261)
        Me.chbLargeMap.Name = "chbLargeMap"
        Me.chbLargeMap.Size = New System.Drawing.Size(210, 18)
        Me.chbLargeMap.TabIndex = 471
        Me.chbLargeMap.Text = "Use large resolution map (4096x4096)"
        Me.chbLargeMap.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Silver
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(739, 459)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 36)
        Me.btnCancel.TabIndex = 472
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'chbAutoLoadLastMission
        '
        Me.chbAutoLoadLastMission.AutoSize = True
        Me.chbAutoLoadLastMission.ForeColor = System.Drawing.Color.White
        Me.chbAutoLoadLastMission.Location = New System.Drawing.Point(355, 285)
        Me.chbAutoLoadLastMission.Name = "chbAutoLoadLastMission"
        Me.chbAutoLoadLastMission.Size = New System.Drawing.Size(183, 18)
        Me.chbAutoLoadLastMission.TabIndex = 473
        Me.chbAutoLoadLastMission.Text = "Auto load last mission on startup"
        Me.chbAutoLoadLastMission.UseVisualStyleBackColor = True
        '
        'chbKneeUpdater
        '
        Me.chbKneeUpdater.AutoSize = True
        Me.chbKneeUpdater.ForeColor = System.Drawing.Color.White
        Me.chbKneeUpdater.Location = New System.Drawing.Point(16, 67)
        Me.chbKneeUpdater.Name = "chbKneeUpdater"
        Me.chbKneeUpdater.Size = New System.Drawing.Size(126, 18)
        Me.chbKneeUpdater.TabIndex = 474
        Me.chbKneeUpdater.Text = "Knee Updater format"
        Me.chbKneeUpdater.UseVisualStyleBackColor = True
        '
        'fclsSettings
        '
        Me.AcceptButton = Me.btnApply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(924, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.chbAutoLoadLastMission)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chbLargeMap)
        Me.Controls.Add(Me.chbForceWdpMap)
        Me.Controls.Add(Me.chbShowTooltips)
        Me.Controls.Add(Me.grpPicSize)
        Me.Controls.Add(Me.grpFalconLoction)
        Me.Controls.Add(Me.btnResetSide)
        Me.Controls.Add(Me.grpScreen)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.chbWindowLoc)
        Me.Controls.Add(Me.btnBrowseDatacard)
        Me.Controls.Add(Me.lblDir)
        Me.Controls.Add(Me.lblDatacardPath)
        Me.Controls.Add(Me.btnApply)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "fclsSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.grpScreen.ResumeLayout(False)
        Me.grpScreen.PerformLayout()
        Me.grpFalconLoction.ResumeLayout(False)
        Me.grpFalconLoction.PerformLayout()
        Me.grpPicSize.ResumeLayout(False)
        Me.grpPicSize.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents chb1280 As System.Windows.Forms.CheckBox
    Friend WithEvents chb1600 As System.Windows.Forms.CheckBox
    Friend WithEvents chb1920 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDatacardPath As System.Windows.Forms.Label
    Friend WithEvents lblDir As System.Windows.Forms.Label
    Friend WithEvents btnBrowseDatacard As System.Windows.Forms.Button
    Friend WithEvents chbWindowLoc As System.Windows.Forms.CheckBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents grpScreen As System.Windows.Forms.GroupBox
    Friend WithEvents btnResetSide As System.Windows.Forms.Button
    Friend WithEvents grpFalconLoction As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseTdf As System.Windows.Forms.Button
    Friend WithEvents lblTdfLoc As System.Windows.Forms.Label
    Friend WithEvents lblTdf As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblFalconLoc As System.Windows.Forms.Label
    Friend WithEvents txtFalconLoc As System.Windows.Forms.TextBox
    Friend WithEvents chbA4 As System.Windows.Forms.CheckBox
    Friend WithEvents grpPicSize As System.Windows.Forms.GroupBox
    Friend WithEvents chbA5 As System.Windows.Forms.CheckBox
    Friend WithEvents chbShowTooltips As System.Windows.Forms.CheckBox
    Friend WithEvents lblDatabaseLocVal As System.Windows.Forms.Label
    Friend WithEvents lblDatabaseLoc As System.Windows.Forms.Label
    Friend WithEvents lblWeatherFileVal As System.Windows.Forms.Label
    Friend WithEvents lblWeatherFile As System.Windows.Forms.Label
    Friend WithEvents chbForceWdpMap As System.Windows.Forms.CheckBox
    Friend WithEvents chbLargeMap As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblBuildValue As System.Windows.Forms.Label
    Friend WithEvents lblBuild As System.Windows.Forms.Label
    Friend WithEvents chbAutoLoadLastMission As System.Windows.Forms.CheckBox
    Friend WithEvents chbKneeUpdater As System.Windows.Forms.CheckBox

End Class
