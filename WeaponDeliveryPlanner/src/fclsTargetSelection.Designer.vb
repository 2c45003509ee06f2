<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsTargetSelection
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstObjectives = New System.Windows.Forms.ListBox()
        Me.lstBuildings = New System.Windows.Forms.ListBox()
        Me.lblObjectives = New System.Windows.Forms.Label()
        Me.lblBuildings = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblObjectives
        '
        Me.lblObjectives.Location = New System.Drawing.Point(12, 9)
        Me.lblObjectives.Name = "lblObjectives"
        Me.lblObjectives.Size = New System.Drawing.Size(250, 18)
        Me.lblObjectives.TabIndex = 0
        Me.lblObjectives.Text = "Objective"
        '
        'lstObjectives
        '
        Me.lstObjectives.Location = New System.Drawing.Point(12, 30)
        Me.lstObjectives.Name = "lstObjectives"
        Me.lstObjectives.Size = New System.Drawing.Size(250, 316)
        Me.lstObjectives.TabIndex = 1
        '
        'lblBuildings
        '
        Me.lblBuildings.Location = New System.Drawing.Point(272, 9)
        Me.lblBuildings.Name = "lblBuildings"
        Me.lblBuildings.Size = New System.Drawing.Size(250, 18)
        Me.lblBuildings.TabIndex = 2
        Me.lblBuildings.Text = "Building"
        '
        'lstBuildings
        '
        Me.lstBuildings.Location = New System.Drawing.Point(272, 30)
        Me.lstBuildings.Name = "lstBuildings"
        Me.lstBuildings.Size = New System.Drawing.Size(250, 316)
        Me.lstBuildings.TabIndex = 3
        '
        'btnApply
        '
        Me.btnApply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnApply.Location = New System.Drawing.Point(366, 356)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 28)
        Me.btnApply.TabIndex = 4
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(447, 356)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'fclsTargetSelection
        '
        Me.AcceptButton = Me.btnApply
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 396)
        Me.Controls.Add(Me.lblObjectives)
        Me.Controls.Add(Me.lstObjectives)
        Me.Controls.Add(Me.lblBuildings)
        Me.Controls.Add(Me.lstBuildings)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fclsTargetSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Target Selection"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstObjectives As System.Windows.Forms.ListBox
    Friend WithEvents lstBuildings As System.Windows.Forms.ListBox
    Friend WithEvents lblObjectives As System.Windows.Forms.Label
    Friend WithEvents lblBuildings As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
