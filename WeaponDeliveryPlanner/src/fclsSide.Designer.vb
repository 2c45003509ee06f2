<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsSide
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
        Me.lblChoose = New System.Windows.Forms.Label()
        Me.btnTeam1 = New System.Windows.Forms.Button()
        Me.btnTeam6 = New System.Windows.Forms.Button()
        Me.btnTeam2 = New System.Windows.Forms.Button()
        Me.btnTeam3 = New System.Windows.Forms.Button()
        Me.btnTeam4 = New System.Windows.Forms.Button()
        Me.btnTeam5 = New System.Windows.Forms.Button()
        Me.btnTeam7 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblChoose
        '
        Me.lblChoose.AutoSize = True
        Me.lblChoose.BackColor = System.Drawing.Color.Transparent
        Me.lblChoose.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChoose.ForeColor = System.Drawing.Color.White
        Me.lblChoose.Location = New System.Drawing.Point(13, 27)
        Me.lblChoose.Name = "lblChoose"
        Me.lblChoose.Size = New System.Drawing.Size(417, 32)
        Me.lblChoose.TabIndex = 39
        Me.lblChoose.Text = "Choose the side you want to fly"
        '
        'btnTeam1
        '
        Me.btnTeam1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam1.Location = New System.Drawing.Point(128, 89)
        Me.btnTeam1.Name = "btnTeam1"
        Me.btnTeam1.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam1.TabIndex = 40
        Me.btnTeam1.Text = "Team 1"
        Me.btnTeam1.UseVisualStyleBackColor = True
        '
        'btnTeam6
        '
        Me.btnTeam6.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam6.Location = New System.Drawing.Point(128, 309)
        Me.btnTeam6.Name = "btnTeam6"
        Me.btnTeam6.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam6.TabIndex = 41
        Me.btnTeam6.Text = "Team 6"
        Me.btnTeam6.UseVisualStyleBackColor = True
        '
        'btnTeam2
        '
        Me.btnTeam2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam2.Location = New System.Drawing.Point(128, 133)
        Me.btnTeam2.Name = "btnTeam2"
        Me.btnTeam2.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam2.TabIndex = 42
        Me.btnTeam2.Text = "Team 2"
        Me.btnTeam2.UseVisualStyleBackColor = True
        '
        'btnTeam3
        '
        Me.btnTeam3.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam3.Location = New System.Drawing.Point(128, 177)
        Me.btnTeam3.Name = "btnTeam3"
        Me.btnTeam3.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam3.TabIndex = 43
        Me.btnTeam3.Text = "Team 3"
        Me.btnTeam3.UseVisualStyleBackColor = True
        '
        'btnTeam4
        '
        Me.btnTeam4.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam4.Location = New System.Drawing.Point(128, 221)
        Me.btnTeam4.Name = "btnTeam4"
        Me.btnTeam4.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam4.TabIndex = 44
        Me.btnTeam4.Text = "Team 4"
        Me.btnTeam4.UseVisualStyleBackColor = True
        '
        'btnTeam5
        '
        Me.btnTeam5.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam5.Location = New System.Drawing.Point(128, 265)
        Me.btnTeam5.Name = "btnTeam5"
        Me.btnTeam5.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam5.TabIndex = 45
        Me.btnTeam5.Text = "Team 5"
        Me.btnTeam5.UseVisualStyleBackColor = True
        '
        'btnTeam7
        '
        Me.btnTeam7.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTeam7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTeam7.Location = New System.Drawing.Point(128, 353)
        Me.btnTeam7.Name = "btnTeam7"
        Me.btnTeam7.Size = New System.Drawing.Size(200, 38)
        Me.btnTeam7.TabIndex = 46
        Me.btnTeam7.Text = "Team 7"
        Me.btnTeam7.UseVisualStyleBackColor = True
        '
        'fclsSide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(456, 412)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnTeam7)
        Me.Controls.Add(Me.btnTeam5)
        Me.Controls.Add(Me.btnTeam4)
        Me.Controls.Add(Me.btnTeam3)
        Me.Controls.Add(Me.btnTeam2)
        Me.Controls.Add(Me.btnTeam6)
        Me.Controls.Add(Me.btnTeam1)
        Me.Controls.Add(Me.lblChoose)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "fclsSide"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblChoose As System.Windows.Forms.Label
    Friend WithEvents btnTeam1 As System.Windows.Forms.Button
    Friend WithEvents btnTeam6 As System.Windows.Forms.Button
    Friend WithEvents btnTeam2 As System.Windows.Forms.Button
    Friend WithEvents btnTeam3 As System.Windows.Forms.Button
    Friend WithEvents btnTeam4 As System.Windows.Forms.Button
    Friend WithEvents btnTeam5 As System.Windows.Forms.Button
    Friend WithEvents btnTeam7 As System.Windows.Forms.Button
End Class
