<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsSelection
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
        Me.components = New System.ComponentModel.Container
        Me.tvwSelection = New System.Windows.Forms.TreeView
        Me.txtPackage = New System.Windows.Forms.TextBox
        Me.btnFind = New System.Windows.Forms.Button
        Me.lblPackage = New System.Windows.Forms.Label
        Me.lblCurrTime = New System.Windows.Forms.Label
        Me.btnExpand = New System.Windows.Forms.Button
        Me.btnCollapseAll = New System.Windows.Forms.Button
        Me.lblPackageName = New System.Windows.Forms.Label
        Me.btnAtoTargetList = New System.Windows.Forms.Button
        Me.ttpInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tvwSelection
        '
        Me.tvwSelection.BackColor = System.Drawing.Color.Gray
        Me.tvwSelection.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvwSelection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvwSelection.ForeColor = System.Drawing.Color.White
        Me.tvwSelection.LineColor = System.Drawing.Color.White
        Me.tvwSelection.Location = New System.Drawing.Point(0, 108)
        Me.tvwSelection.Name = "tvwSelection"
        Me.tvwSelection.Size = New System.Drawing.Size(751, 597)
        Me.tvwSelection.TabIndex = 0
        '
        'txtPackage
        '
        Me.txtPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPackage.Location = New System.Drawing.Point(142, 17)
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.Size = New System.Drawing.Size(100, 22)
        Me.txtPackage.TabIndex = 1
        '
        'btnFind
        '
        Me.btnFind.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.Location = New System.Drawing.Point(248, 15)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 28)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "Find"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'lblPackage
        '
        Me.lblPackage.AutoSize = True
        Me.lblPackage.BackColor = System.Drawing.Color.Transparent
        Me.lblPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPackage.ForeColor = System.Drawing.Color.White
        Me.lblPackage.Location = New System.Drawing.Point(40, 14)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(102, 25)
        Me.lblPackage.TabIndex = 3
        Me.lblPackage.Text = "Package:"
        '
        'lblCurrTime
        '
        Me.lblCurrTime.AutoSize = True
        Me.lblCurrTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrTime.ForeColor = System.Drawing.Color.White
        Me.lblCurrTime.Location = New System.Drawing.Point(42, 52)
        Me.lblCurrTime.Name = "lblCurrTime"
        Me.lblCurrTime.Size = New System.Drawing.Size(60, 16)
        Me.lblCurrTime.TabIndex = 5
        Me.lblCurrTime.Text = "CurrTime"
        '
        'btnExpand
        '
        Me.btnExpand.Location = New System.Drawing.Point(45, 76)
        Me.btnExpand.Name = "btnExpand"
        Me.btnExpand.Size = New System.Drawing.Size(75, 25)
        Me.btnExpand.TabIndex = 6
        Me.btnExpand.Text = "Expand All"
        Me.btnExpand.UseVisualStyleBackColor = True
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Location = New System.Drawing.Point(126, 76)
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.Size = New System.Drawing.Size(75, 25)
        Me.btnCollapseAll.TabIndex = 7
        Me.btnCollapseAll.Text = "Collapse All"
        Me.btnCollapseAll.UseVisualStyleBackColor = True
        '
        'lblPackageName
        '
        Me.lblPackageName.AutoSize = True
        Me.lblPackageName.Location = New System.Drawing.Point(619, 14)
        Me.lblPackageName.Name = "lblPackageName"
        Me.lblPackageName.Size = New System.Drawing.Size(75, 14)
        Me.lblPackageName.TabIndex = 8
        Me.lblPackageName.Text = "PackageName"
        Me.lblPackageName.Visible = False
        '
        'btnAtoTargetList
        '
        Me.btnAtoTargetList.Location = New System.Drawing.Point(248, 76)
        Me.btnAtoTargetList.Name = "btnAtoTargetList"
        Me.btnAtoTargetList.Size = New System.Drawing.Size(109, 25)
        Me.btnAtoTargetList.TabIndex = 9
        Me.btnAtoTargetList.Text = "ATO Target List"
        Me.btnAtoTargetList.UseVisualStyleBackColor = True
        '
        'ttpInfo
        '
        Me.ttpInfo.AutoPopDelay = 9000
        Me.ttpInfo.InitialDelay = 500
        Me.ttpInfo.IsBalloon = True
        Me.ttpInfo.ReshowDelay = 100
        Me.ttpInfo.ShowAlways = True
        '
        'fclsSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(752, 717)
        Me.Controls.Add(Me.btnAtoTargetList)
        Me.Controls.Add(Me.lblPackageName)
        Me.Controls.Add(Me.btnCollapseAll)
        Me.Controls.Add(Me.btnExpand)
        Me.Controls.Add(Me.lblCurrTime)
        Me.Controls.Add(Me.lblPackage)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.txtPackage)
        Me.Controls.Add(Me.tvwSelection)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fclsSelection"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Selection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tvwSelection As System.Windows.Forms.TreeView
    Friend WithEvents txtPackage As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents lblPackage As System.Windows.Forms.Label
    Friend WithEvents lblCurrTime As System.Windows.Forms.Label
    Friend WithEvents btnExpand As System.Windows.Forms.Button
    Friend WithEvents btnCollapseAll As System.Windows.Forms.Button
    Friend WithEvents lblPackageName As System.Windows.Forms.Label
    Friend WithEvents btnAtoTargetList As System.Windows.Forms.Button
    Friend WithEvents ttpInfo As System.Windows.Forms.ToolTip
End Class
