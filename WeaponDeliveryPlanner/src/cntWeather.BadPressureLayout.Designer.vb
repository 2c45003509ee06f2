Partial Class cntWeather
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        'lbl950BadNight
        '
        Me.lbl950BadNight.Name = "lbl950BadNight"
        Me.lbl950BadNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl950BadNight.TabIndex = 104
        Me.lbl950BadNight.Text = "950"
        '
        'lbl1050BadNight
        '
        Me.lbl1050BadNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050BadNight.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050BadNight.Name = "lbl1050BadNight"
        Me.lbl1050BadNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050BadNight.TabIndex = 105
        Me.lbl1050BadNight.Text = "1050"
        '
        'trbPressureBadNight
        '
        Me.trbPressureBadNight.LargeChange = 1
        Me.trbPressureBadNight.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureBadNight.Maximum = 1050
        Me.trbPressureBadNight.Minimum = 950
        Me.trbPressureBadNight.Name = "trbPressureBadNight"
        Me.trbPressureBadNight.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureBadNight.TabIndex = 98
        Me.trbPressureBadNight.TickFrequency = 10
        Me.trbPressureBadNight.Value = 1013
        '
        'grpPressureBadDay
        '
        Me.grpPressureBadDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureBadDay.Controls.Add(Me.lblMbBadDayVal)
        Me.grpPressureBadDay.Controls.Add(Me.lblInHgBadDayVal)
        Me.grpPressureBadDay.Controls.Add(Me.lblMbBadDay)
        Me.grpPressureBadDay.Controls.Add(Me.lblInHgBadDay)
        Me.grpPressureBadDay.Controls.Add(Me.lbl1013BadDay)
        Me.grpPressureBadDay.Controls.Add(Me.lbl950BadDay)
        Me.grpPressureBadDay.Controls.Add(Me.lbl1050BadDay)
        Me.grpPressureBadDay.Controls.Add(Me.trbPressureBadDay)
        Me.grpPressureBadDay.ForeColor = System.Drawing.Color.Black
        Me.grpPressureBadDay.Location = New System.Drawing.Point(13, 133)
        Me.grpPressureBadDay.Name = "grpPressureBadDay"
        Me.grpPressureBadDay.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureBadDay.TabIndex = 124
        Me.grpPressureBadDay.TabStop = False
        Me.grpPressureBadDay.Text = "Pressure Day"
        '
        'lblMbBadDayVal
        '
        Me.lblMbBadDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbBadDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbBadDayVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbBadDayVal.Name = "lblMbBadDayVal"
        Me.lblMbBadDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbBadDayVal.TabIndex = 100
        Me.lblMbBadDayVal.Text = "0"
        Me.lblMbBadDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgBadDayVal
        '
        Me.lblInHgBadDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgBadDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgBadDayVal.Location = New System.Drawing.Point(769, 41)
        Me.lblInHgBadDayVal.Name = "lblInHgBadDayVal"
        Me.lblInHgBadDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgBadDayVal.TabIndex = 101
        Me.lblInHgBadDayVal.Text = "0"
        Me.lblInHgBadDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbBadDay
        '
        Me.lblMbBadDay.AutoSize = True
        Me.lblMbBadDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbBadDay.Location = New System.Drawing.Point(842, 19)
        Me.lblMbBadDay.Name = "lblMbBadDay"
        Me.lblMbBadDay.Size = New System.Drawing.Size(26, 16)
        Me.lblMbBadDay.TabIndex = 102
        Me.lblMbBadDay.Text = "mb"
        '
        'lblInHgBadDay
        '
        Me.lblInHgBadDay.AutoSize = True
        Me.lblInHgBadDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgBadDay.Location = New System.Drawing.Point(842, 45)
        Me.lblInHgBadDay.Name = "lblInHgBadDay"
        Me.lblInHgBadDay.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgBadDay.TabIndex = 103
        Me.lblInHgBadDay.Text = "inHg"
        '
        'lbl1013BadDay
        '
        Me.lbl1013BadDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013BadDay.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013BadDay.Name = "lbl1013BadDay"
        Me.lbl1013BadDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013BadDay.TabIndex = 106
        Me.lbl1013BadDay.Text = "1013"
        '
        'lbl950BadDay
        '
        Me.lbl950BadDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950BadDay.Location = New System.Drawing.Point(19, 58)
        Me.lbl950BadDay.Name = "lbl950BadDay"
        Me.lbl950BadDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl950BadDay.TabIndex = 104
        Me.lbl950BadDay.Text = "950"
        '
        'lbl1050BadDay
        '
        Me.lbl1050BadDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050BadDay.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050BadDay.Name = "lbl1050BadDay"
        Me.lbl1050BadDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050BadDay.TabIndex = 105
        Me.lbl1050BadDay.Text = "1050"
        '
        'trbPressureBadDay
        '
        Me.trbPressureBadDay.LargeChange = 1
        Me.trbPressureBadDay.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureBadDay.Maximum = 1050
        Me.trbPressureBadDay.Minimum = 950
        Me.trbPressureBadDay.Name = "trbPressureBadDay"
        Me.trbPressureBadDay.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureBadDay.TabIndex = 98
        Me.trbPressureBadDay.TickFrequency = 10
        Me.trbPressureBadDay.Value = 1013
        '
        'cntWeather
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.tabWeatherTypes)
        Me.Controls.Add(Me.lblTwxFileVal)
        Me.Controls.Add(Me.lblTwxFile)
        Me.Controls.Add(Me.pnlName)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cntWeather"
        Me.Size = New System.Drawing.Size(1270, 718)
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        CType(Me.trbWindVelBad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbCloudBaseBad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbVisibilityBad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbPressureBadDawn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbTempBad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTemperatureBad.ResumeLayout(False)
        Me.grpTemperatureBad.PerformLayout()
        Me.grpWindBad.ResumeLayout(False)
        Me.grpWindBad.PerformLayout()
        Me.grpPressureBadDawn.ResumeLayout(False)
        Me.grpPressureBadDawn.PerformLayout()
        Me.grpVisibilityBad.ResumeLayout(False)
        Me.grpVisibilityBad.PerformLayout()
        Me.grpCloudBaseBad.ResumeLayout(False)
        Me.grpCloudBaseBad.PerformLayout()
        Me.tabWeatherTypes.ResumeLayout(False)
        Me.tabGood.ResumeLayout(False)
        Me.tabWeatherGood.ResumeLayout(False)
        Me.tabWindGood.ResumeLayout(False)
        Me.grpWindGood.ResumeLayout(False)
        Me.grpWindGood.PerformLayout()
        CType(Me.trbWindVelGood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVisibilityGood.ResumeLayout(False)
        Me.grpVisibilityGood.ResumeLayout(False)
        Me.grpVisibilityGood.PerformLayout()
        CType(Me.trbVisibilityGood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCloudsGood.ResumeLayout(False)
        Me.grpCloudBaseGood.ResumeLayout(False)
        Me.grpCloudBaseGood.PerformLayout()
        CType(Me.trbCloudBaseGood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTempGood.ResumeLayout(False)
        Me.grpTemperatureGood.ResumeLayout(False)
        Me.grpTemperatureGood.PerformLayout()
        CType(Me.trbTempGoodNight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbTempGoodDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbTempGoodDawn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPressGood.ResumeLayout(False)
        Me.tabPressGood.PerformLayout()
        Me.grpPressGoodDay.ResumeLayout(False)
        Me.grpPressGoodDay.PerformLayout()
        CType(Me.trbPressureGoodDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressGoodNight.ResumeLayout(False)
        Me.grpPressGoodNight.PerformLayout()
        CType(Me.trbPressureGoodNight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressureGoodDawn.ResumeLayout(False)
        Me.grpPressureGoodDawn.PerformLayout()
        CType(Me.trbPressureGoodDawn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFair.ResumeLayout(False)
        Me.tabWeatherFair.ResumeLayout(False)
        Me.tabWindFair.ResumeLayout(False)
        Me.grpWindFair.ResumeLayout(False)
        Me.grpWindFair.PerformLayout()
        CType(Me.trbWindVelFair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVisibilityFair.ResumeLayout(False)
        Me.grpVisibilityFair.ResumeLayout(False)
        Me.grpVisibilityFair.PerformLayout()
        CType(Me.trbVisibilityFair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCloudsFair.ResumeLayout(False)
        Me.grpCloudBaseFair.ResumeLayout(False)
        Me.grpCloudBaseFair.PerformLayout()
        CType(Me.trbCloudBaseFair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTempFair.ResumeLayout(False)
        Me.grpTemperatureFair.ResumeLayout(False)
        Me.grpTemperatureFair.PerformLayout()
        CType(Me.trbTempFair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPressFair.ResumeLayout(False)
        Me.grpPressureFairNight.ResumeLayout(False)
        Me.grpPressureFairNight.PerformLayout()
        CType(Me.trbPressureFairNight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressureFairDay.ResumeLayout(False)
        Me.grpPressureFairDay.PerformLayout()
        CType(Me.trbPressureFairDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressureFairDawn.ResumeLayout(False)
        Me.grpPressureFairDawn.PerformLayout()
        CType(Me.trbPressureFairDawn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPoor.ResumeLayout(False)
        Me.tabWeatherPoor.ResumeLayout(False)
        Me.tabWindPoor.ResumeLayout(False)
        Me.grpWindPoor.ResumeLayout(False)
        Me.grpWindPoor.PerformLayout()
        CType(Me.trbWindVelPoor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVisibilityPoor.ResumeLayout(False)
        Me.grpVisibilityPoor.ResumeLayout(False)
        Me.grpVisibilityPoor.PerformLayout()
        CType(Me.trbVisibilityPoor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCloudsPoor.ResumeLayout(False)
        Me.grpCloudBasePoor.ResumeLayout(False)
        Me.grpCloudBasePoor.PerformLayout()
        CType(Me.trbCloudBasePoor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTempPoor.ResumeLayout(False)
        Me.grpTemperaturePoor.ResumeLayout(False)
        Me.grpTemperaturePoor.PerformLayout()
        CType(Me.trbTempPoor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPressPoor.ResumeLayout(False)
        Me.grpPressurePoorNight.ResumeLayout(False)
        Me.grpPressurePoorNight.PerformLayout()
        CType(Me.trbPressurePoorNight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressurePoorDay.ResumeLayout(False)
        Me.grpPressurePoorDay.PerformLayout()
        CType(Me.trbPressurePoorDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressurePoorDawn.ResumeLayout(False)
        Me.grpPressurePoorDawn.PerformLayout()
        CType(Me.trbPressurePoorDawn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBad.ResumeLayout(False)
        Me.tabWeatherBad.ResumeLayout(False)
        Me.tabWindBad.ResumeLayout(False)
        Me.tabVisibilityBad.ResumeLayout(False)
        Me.tabCloudsBad.ResumeLayout(False)
        Me.tabTempBad.ResumeLayout(False)
        Me.tabPressBad.ResumeLayout(False)
        Me.grpPressureBadNight.ResumeLayout(False)
        Me.grpPressureBadNight.PerformLayout()
        CType(Me.trbPressureBadNight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPressureBadDay.ResumeLayout(False)
        Me.grpPressureBadDay.PerformLayout()
        CType(Me.trbPressureBadDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
