<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsNames
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboLead = New System.Windows.Forms.ComboBox()
        Me.lblLead = New System.Windows.Forms.Label()
        Me.lblWing1 = New System.Windows.Forms.Label()
        Me.lblElement = New System.Windows.Forms.Label()
        Me.lblWing4 = New System.Windows.Forms.Label()
        Me.cboWing1 = New System.Windows.Forms.ComboBox()
        Me.cboElement = New System.Windows.Forms.ComboBox()
        Me.cboWing4 = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblNames = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cboLead
        '
        Me.cboLead.FormattingEnabled = True
        Me.cboLead.Location = New System.Drawing.Point(123, 44)
        Me.cboLead.Name = "cboLead"
        Me.cboLead.Size = New System.Drawing.Size(122, 22)
        Me.cboLead.Sorted = True
        Me.cboLead.TabIndex = 0
        '
        'lblLead
        '
        Me.lblLead.AutoSize = True
        Me.lblLead.BackColor = System.Drawing.Color.Transparent
        Me.lblLead.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLead.ForeColor = System.Drawing.Color.White
        Me.lblLead.Location = New System.Drawing.Point(34, 44)
        Me.lblLead.Name = "lblLead"
        Me.lblLead.Size = New System.Drawing.Size(44, 18)
        Me.lblLead.TabIndex = 1
        Me.lblLead.Text = "Lead"
        '
        'lblWing1
        '
        Me.lblWing1.AutoSize = True
        Me.lblWing1.BackColor = System.Drawing.Color.Transparent
        Me.lblWing1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWing1.ForeColor = System.Drawing.Color.White
        Me.lblWing1.Location = New System.Drawing.Point(34, 84)
        Me.lblWing1.Name = "lblWing1"
        Me.lblWing1.Size = New System.Drawing.Size(44, 18)
        Me.lblWing1.TabIndex = 2
        Me.lblWing1.Text = "Wing"
        '
        'lblElement
        '
        Me.lblElement.AutoSize = True
        Me.lblElement.BackColor = System.Drawing.Color.Transparent
        Me.lblElement.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElement.ForeColor = System.Drawing.Color.White
        Me.lblElement.Location = New System.Drawing.Point(34, 124)
        Me.lblElement.Name = "lblElement"
        Me.lblElement.Size = New System.Drawing.Size(65, 18)
        Me.lblElement.TabIndex = 3
        Me.lblElement.Text = "Element"
        '
        'lblWing4
        '
        Me.lblWing4.AutoSize = True
        Me.lblWing4.BackColor = System.Drawing.Color.Transparent
        Me.lblWing4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWing4.ForeColor = System.Drawing.Color.White
        Me.lblWing4.Location = New System.Drawing.Point(34, 164)
        Me.lblWing4.Name = "lblWing4"
        Me.lblWing4.Size = New System.Drawing.Size(44, 18)
        Me.lblWing4.TabIndex = 4
        Me.lblWing4.Text = "Wing"
        '
        'cboWing1
        '
        Me.cboWing1.FormattingEnabled = True
        Me.cboWing1.Location = New System.Drawing.Point(123, 80)
        Me.cboWing1.Name = "cboWing1"
        Me.cboWing1.Size = New System.Drawing.Size(122, 22)
        Me.cboWing1.Sorted = True
        Me.cboWing1.TabIndex = 5
        '
        'cboElement
        '
        Me.cboElement.FormattingEnabled = True
        Me.cboElement.Location = New System.Drawing.Point(123, 120)
        Me.cboElement.Name = "cboElement"
        Me.cboElement.Size = New System.Drawing.Size(122, 22)
        Me.cboElement.Sorted = True
        Me.cboElement.TabIndex = 6
        '
        'cboWing4
        '
        Me.cboWing4.FormattingEnabled = True
        Me.cboWing4.Location = New System.Drawing.Point(123, 160)
        Me.cboWing4.Name = "cboWing4"
        Me.cboWing4.Size = New System.Drawing.Size(122, 22)
        Me.cboWing4.Sorted = True
        Me.cboWing4.TabIndex = 7
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(159, 204)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 31)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(37, 204)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 31)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblNames
        '
        Me.lblNames.AutoSize = True
        Me.lblNames.BackColor = System.Drawing.Color.Transparent
        Me.lblNames.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNames.ForeColor = System.Drawing.Color.White
        Me.lblNames.Location = New System.Drawing.Point(110, 9)
        Me.lblNames.Name = "lblNames"
        Me.lblNames.Size = New System.Drawing.Size(58, 18)
        Me.lblNames.TabIndex = 10
        Me.lblNames.Text = "Names"
        '
        'fclsNames
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(275, 255)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNames)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cboWing4)
        Me.Controls.Add(Me.cboElement)
        Me.Controls.Add(Me.cboWing1)
        Me.Controls.Add(Me.lblWing4)
        Me.Controls.Add(Me.lblElement)
        Me.Controls.Add(Me.lblWing1)
        Me.Controls.Add(Me.lblLead)
        Me.Controls.Add(Me.cboLead)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "fclsNames"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboLead As System.Windows.Forms.ComboBox
    Friend WithEvents lblLead As System.Windows.Forms.Label
    Friend WithEvents lblWing1 As System.Windows.Forms.Label
    Friend WithEvents lblElement As System.Windows.Forms.Label
    Friend WithEvents lblWing4 As System.Windows.Forms.Label
    Friend WithEvents cboWing1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboElement As System.Windows.Forms.ComboBox
    Friend WithEvents cboWing4 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblNames As System.Windows.Forms.Label
End Class
