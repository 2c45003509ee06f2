<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsChangeTgt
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
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.lblelv = New System.Windows.Forms.Label()
        Me.mxtSTPT_elv = New System.Windows.Forms.MaskedTextBox()
        Me.lblelv2 = New System.Windows.Forms.Label()
        Me.lblTarget = New System.Windows.Forms.Label()
        Me.mxtSTPT_E = New System.Windows.Forms.MaskedTextBox()
        Me.mxtSTPT_N = New System.Windows.Forms.MaskedTextBox()
        Me.cboSTPT_NS = New System.Windows.Forms.ComboBox()
        Me.cboSTPT_EW = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Silver
        Me.btnClear.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(24, 153)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(102, 42)
        Me.btnClear.TabIndex = 214
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Silver
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(231, 153)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(102, 42)
        Me.btnCancel.TabIndex = 213
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Silver
        Me.btnApply.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(338, 153)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(102, 42)
        Me.btnApply.TabIndex = 212
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'lblelv
        '
        Me.lblelv.AutoSize = True
        Me.lblelv.BackColor = System.Drawing.Color.Transparent
        Me.lblelv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblelv.ForeColor = System.Drawing.Color.White
        Me.lblelv.Location = New System.Drawing.Point(133, 113)
        Me.lblelv.Name = "lblelv"
        Me.lblelv.Size = New System.Drawing.Size(33, 18)
        Me.lblelv.TabIndex = 211
        Me.lblelv.Text = "Elv:"
        '
        'mxtSTPT_elv
        '
        Me.mxtSTPT_elv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mxtSTPT_elv.Location = New System.Drawing.Point(169, 109)
        Me.mxtSTPT_elv.Mask = "00000"
        Me.mxtSTPT_elv.Name = "mxtSTPT_elv"
        Me.mxtSTPT_elv.Size = New System.Drawing.Size(54, 26)
        Me.mxtSTPT_elv.TabIndex = 210
        Me.mxtSTPT_elv.Text = "00000"
        Me.mxtSTPT_elv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblelv2
        '
        Me.lblelv2.AutoSize = True
        Me.lblelv2.BackColor = System.Drawing.Color.Transparent
        Me.lblelv2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblelv2.ForeColor = System.Drawing.Color.White
        Me.lblelv2.Location = New System.Drawing.Point(225, 113)
        Me.lblelv2.Name = "lblelv2"
        Me.lblelv2.Size = New System.Drawing.Size(34, 18)
        Me.lblelv2.TabIndex = 209
        Me.lblelv2.Text = "feet"
        '
        'lblTarget
        '
        Me.lblTarget.AutoSize = True
        Me.lblTarget.BackColor = System.Drawing.Color.Transparent
        Me.lblTarget.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarget.ForeColor = System.Drawing.Color.White
        Me.lblTarget.Location = New System.Drawing.Point(121, 9)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(100, 24)
        Me.lblTarget.TabIndex = 208
        Me.lblTarget.Text = "Target: 0"
        '
        'mxtSTPT_E
        '
        Me.mxtSTPT_E.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mxtSTPT_E.Location = New System.Drawing.Point(169, 77)
        Me.mxtSTPT_E.Mask = "000,00.000"
        Me.mxtSTPT_E.Name = "mxtSTPT_E"
        Me.mxtSTPT_E.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtSTPT_E.Size = New System.Drawing.Size(100, 26)
        Me.mxtSTPT_E.TabIndex = 205
        Me.mxtSTPT_E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mxtSTPT_E.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'mxtSTPT_N
        '
        Me.mxtSTPT_N.AsciiOnly = True
        Me.mxtSTPT_N.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mxtSTPT_N.Location = New System.Drawing.Point(169, 49)
        Me.mxtSTPT_N.Mask = "00,00.000"
        Me.mxtSTPT_N.Name = "mxtSTPT_N"
        Me.mxtSTPT_N.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtSTPT_N.Size = New System.Drawing.Size(100, 26)
        Me.mxtSTPT_N.TabIndex = 204
        Me.mxtSTPT_N.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mxtSTPT_N.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'cboSTPT_NS
        '
        Me.cboSTPT_NS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSTPT_NS.FormattingEnabled = True
        Me.cboSTPT_NS.Items.AddRange(New Object() {"N", "S"})
        Me.cboSTPT_NS.Location = New System.Drawing.Point(125, 49)
        Me.cboSTPT_NS.Name = "cboSTPT_NS"
        Me.cboSTPT_NS.Size = New System.Drawing.Size(41, 26)
        Me.cboSTPT_NS.TabIndex = 206
        Me.cboSTPT_NS.Text = "N"
        '
        'cboSTPT_EW
        '
        Me.cboSTPT_EW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSTPT_EW.FormattingEnabled = True
        Me.cboSTPT_EW.Items.AddRange(New Object() {"E", "W"})
        Me.cboSTPT_EW.Location = New System.Drawing.Point(125, 76)
        Me.cboSTPT_EW.Name = "cboSTPT_EW"
        Me.cboSTPT_EW.Size = New System.Drawing.Size(41, 26)
        Me.cboSTPT_EW.TabIndex = 207
        Me.cboSTPT_EW.Text = "E"
        '
        'fclsChangeTgt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(476, 226)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.lblelv)
        Me.Controls.Add(Me.mxtSTPT_elv)
        Me.Controls.Add(Me.lblelv2)
        Me.Controls.Add(Me.lblTarget)
        Me.Controls.Add(Me.mxtSTPT_E)
        Me.Controls.Add(Me.mxtSTPT_N)
        Me.Controls.Add(Me.cboSTPT_NS)
        Me.Controls.Add(Me.cboSTPT_EW)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "fclsChangeTgt"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents lblelv As System.Windows.Forms.Label
    Friend WithEvents mxtSTPT_elv As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblelv2 As System.Windows.Forms.Label
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents mxtSTPT_E As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mxtSTPT_N As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cboSTPT_NS As System.Windows.Forms.ComboBox
    Friend WithEvents cboSTPT_EW As System.Windows.Forms.ComboBox
End Class
