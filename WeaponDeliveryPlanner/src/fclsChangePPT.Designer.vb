<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fclsChangePPT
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
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.lblelv = New System.Windows.Forms.Label
        Me.mxtPPT_elv = New System.Windows.Forms.MaskedTextBox
        Me.lblelv2 = New System.Windows.Forms.Label
        Me.lblPPT = New System.Windows.Forms.Label
        Me.mxtPPT_E = New System.Windows.Forms.MaskedTextBox
        Me.mxtPPT_N = New System.Windows.Forms.MaskedTextBox
        Me.cboPPT_NS = New System.Windows.Forms.ComboBox
        Me.cboPPT_EW = New System.Windows.Forms.ComboBox
        Me.lblType = New System.Windows.Forms.Label
        Me.lblRange = New System.Windows.Forms.Label
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.lblRNG = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Silver
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(52, 221)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(102, 45)
        Me.btnClear.TabIndex = 219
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
        Me.btnCancel.Location = New System.Drawing.Point(276, 221)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(102, 45)
        Me.btnCancel.TabIndex = 218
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
        Me.btnApply.Location = New System.Drawing.Point(383, 221)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(102, 45)
        Me.btnApply.TabIndex = 217
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'lblelv
        '
        Me.lblelv.AutoSize = True
        Me.lblelv.BackColor = System.Drawing.Color.Transparent
        Me.lblelv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblelv.ForeColor = System.Drawing.Color.White
        Me.lblelv.Location = New System.Drawing.Point(313, 78)
        Me.lblelv.Name = "lblelv"
        Me.lblelv.Size = New System.Drawing.Size(33, 18)
        Me.lblelv.TabIndex = 216
        Me.lblelv.Text = "Elv:"
        '
        'mxtPPT_elv
        '
        Me.mxtPPT_elv.Enabled = False
        Me.mxtPPT_elv.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mxtPPT_elv.ForeColor = System.Drawing.Color.Black
        Me.mxtPPT_elv.Location = New System.Drawing.Point(352, 75)
        Me.mxtPPT_elv.Mask = "00000"
        Me.mxtPPT_elv.Name = "mxtPPT_elv"
        Me.mxtPPT_elv.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtPPT_elv.Size = New System.Drawing.Size(54, 26)
        Me.mxtPPT_elv.TabIndex = 215
        Me.mxtPPT_elv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mxtPPT_elv.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'lblelv2
        '
        Me.lblelv2.AutoSize = True
        Me.lblelv2.BackColor = System.Drawing.Color.Transparent
        Me.lblelv2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblelv2.ForeColor = System.Drawing.Color.White
        Me.lblelv2.Location = New System.Drawing.Point(412, 78)
        Me.lblelv2.Name = "lblelv2"
        Me.lblelv2.Size = New System.Drawing.Size(34, 18)
        Me.lblelv2.TabIndex = 214
        Me.lblelv2.Text = "feet"
        '
        'lblPPT
        '
        Me.lblPPT.AutoSize = True
        Me.lblPPT.BackColor = System.Drawing.Color.Transparent
        Me.lblPPT.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT.ForeColor = System.Drawing.Color.White
        Me.lblPPT.Location = New System.Drawing.Point(64, 75)
        Me.lblPPT.Name = "lblPPT"
        Me.lblPPT.Size = New System.Drawing.Size(76, 24)
        Me.lblPPT.TabIndex = 213
        Me.lblPPT.Text = "PPT: 0"
        '
        'mxtPPT_E
        '
        Me.mxtPPT_E.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mxtPPT_E.ForeColor = System.Drawing.Color.Black
        Me.mxtPPT_E.Location = New System.Drawing.Point(210, 89)
        Me.mxtPPT_E.Mask = "000,00.000"
        Me.mxtPPT_E.Name = "mxtPPT_E"
        Me.mxtPPT_E.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtPPT_E.Size = New System.Drawing.Size(90, 26)
        Me.mxtPPT_E.TabIndex = 206
        Me.mxtPPT_E.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mxtPPT_E.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'mxtPPT_N
        '
        Me.mxtPPT_N.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mxtPPT_N.ForeColor = System.Drawing.Color.Black
        Me.mxtPPT_N.Location = New System.Drawing.Point(210, 60)
        Me.mxtPPT_N.Mask = "00,00.000"
        Me.mxtPPT_N.Name = "mxtPPT_N"
        Me.mxtPPT_N.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtPPT_N.Size = New System.Drawing.Size(90, 26)
        Me.mxtPPT_N.TabIndex = 204
        Me.mxtPPT_N.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mxtPPT_N.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'cboPPT_NS
        '
        Me.cboPPT_NS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPPT_NS.ForeColor = System.Drawing.Color.Black
        Me.cboPPT_NS.FormattingEnabled = True
        Me.cboPPT_NS.Items.AddRange(New Object() {"N", "S"})
        Me.cboPPT_NS.Location = New System.Drawing.Point(168, 59)
        Me.cboPPT_NS.Name = "cboPPT_NS"
        Me.cboPPT_NS.Size = New System.Drawing.Size(41, 27)
        Me.cboPPT_NS.TabIndex = 211
        Me.cboPPT_NS.Text = "N"
        '
        'cboPPT_EW
        '
        Me.cboPPT_EW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPPT_EW.ForeColor = System.Drawing.Color.Black
        Me.cboPPT_EW.FormattingEnabled = True
        Me.cboPPT_EW.Items.AddRange(New Object() {"E", "W"})
        Me.cboPPT_EW.Location = New System.Drawing.Point(168, 89)
        Me.cboPPT_EW.Name = "cboPPT_EW"
        Me.cboPPT_EW.Size = New System.Drawing.Size(41, 27)
        Me.cboPPT_EW.TabIndex = 212
        Me.cboPPT_EW.Text = "E"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.BackColor = System.Drawing.Color.Transparent
        Me.lblType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.White
        Me.lblType.Location = New System.Drawing.Point(120, 160)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(46, 18)
        Me.lblType.TabIndex = 220
        Me.lblType.Text = "Type:"
        '
        'lblRange
        '
        Me.lblRange.AutoSize = True
        Me.lblRange.BackColor = System.Drawing.Color.Transparent
        Me.lblRange.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRange.ForeColor = System.Drawing.Color.White
        Me.lblRange.Location = New System.Drawing.Point(165, 186)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.Size = New System.Drawing.Size(58, 18)
        Me.lblRange.TabIndex = 221
        Me.lblRange.Text = "Range:"
        '
        'cboName
        '
        Me.cboName.DropDownHeight = 100
        Me.cboName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboName.ForeColor = System.Drawing.Color.Black
        Me.cboName.FormattingEnabled = True
        Me.cboName.IntegralHeight = False
        Me.cboName.Location = New System.Drawing.Point(168, 156)
        Me.cboName.MaxDropDownItems = 10
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(180, 27)
        Me.cboName.TabIndex = 222
        '
        'lblRNG
        '
        Me.lblRNG.AutoSize = True
        Me.lblRNG.BackColor = System.Drawing.Color.Transparent
        Me.lblRNG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRNG.ForeColor = System.Drawing.Color.White
        Me.lblRNG.Location = New System.Drawing.Point(240, 186)
        Me.lblRNG.Name = "lblRNG"
        Me.lblRNG.Size = New System.Drawing.Size(60, 18)
        Me.lblRNG.TabIndex = 223
        Me.lblRNG.Text = "25.0nm"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.White
        Me.lblCode.Location = New System.Drawing.Point(351, 160)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(47, 18)
        Me.lblCode.TabIndex = 224
        Me.lblCode.Text = "Code"
        '
        'fclsChangePPT
        '
        Me.AcceptButton = Me.btnApply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(500, 276)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.lblRNG)
        Me.Controls.Add(Me.cboName)
        Me.Controls.Add(Me.lblRange)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.lblelv)
        Me.Controls.Add(Me.mxtPPT_elv)
        Me.Controls.Add(Me.lblelv2)
        Me.Controls.Add(Me.lblPPT)
        Me.Controls.Add(Me.mxtPPT_E)
        Me.Controls.Add(Me.mxtPPT_N)
        Me.Controls.Add(Me.cboPPT_NS)
        Me.Controls.Add(Me.cboPPT_EW)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "fclsChangePPT"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents lblelv As System.Windows.Forms.Label
    Friend WithEvents mxtPPT_elv As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblelv2 As System.Windows.Forms.Label
    Friend WithEvents lblPPT As System.Windows.Forms.Label
    Friend WithEvents mxtPPT_E As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mxtPPT_N As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cboPPT_NS As System.Windows.Forms.ComboBox
    Friend WithEvents cboPPT_EW As System.Windows.Forms.ComboBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblRange As System.Windows.Forms.Label
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents lblRNG As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label

End Class
