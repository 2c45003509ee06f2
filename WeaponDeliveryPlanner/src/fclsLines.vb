<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fclsLines
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private, so only code inside fclsLines can read or set it; as a Boolean field it starts
    ''' False for each new form.
    ''' </summary>
    Private blnAddDel As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since until then every
    ''' WithEvents control field is Nothing and no designer-declared handler is attached.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' list throws.
        Try
            ' When called from the finalizer (disposing False), managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                ' InitializeComponent never creates components, so this branch only runs if it is
                ' assigned elsewhere.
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.grpLine1 = New System.Windows.Forms.GroupBox()
        Me.chbDel_P5 = New System.Windows.Forms.CheckBox()
        Me.chbDel_P4 = New System.Windows.Forms.CheckBox()
        Me.chbDel_P3 = New System.Windows.Forms.CheckBox()
        Me.chbDel_P2 = New System.Windows.Forms.CheckBox()
        Me.chbDel_P1 = New System.Windows.Forms.CheckBox()
        Me.chbAdd_P5 = New System.Windows.Forms.CheckBox()
        Me.chbAdd_P4 = New System.Windows.Forms.CheckBox()
        Me.chbAdd_P3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chbAdd_P2 = New System.Windows.Forms.CheckBox()
        Me.chbAdd_P1 = New System.Windows.Forms.CheckBox()
        Me.chbLink = New System.Windows.Forms.CheckBox()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.grpLine1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Silver
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(26, 284)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(157, 33)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Silver
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(26, 232)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 33)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lblLine
        '
        Me.lblLine.AutoSize = True
        Me.lblLine.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine.ForeColor = System.Drawing.Color.White
        Me.lblLine.Location = New System.Drawing.Point(83, 19)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(38, 18)
        Me.lblLine.TabIndex = 24
        Me.lblLine.Text = "Line"
        '
        'grpLine1
        '
        Me.grpLine1.Controls.Add(Me.chbDel_P5)
        Me.grpLine1.Controls.Add(Me.chbDel_P4)
        Me.grpLine1.Controls.Add(Me.chbDel_P3)
        Me.grpLine1.Controls.Add(Me.chbDel_P2)
        Me.grpLine1.Controls.Add(Me.chbDel_P1)
        Me.grpLine1.Controls.Add(Me.chbAdd_P5)
        Me.grpLine1.Controls.Add(Me.chbAdd_P4)
        Me.grpLine1.Controls.Add(Me.chbAdd_P3)
        Me.grpLine1.Controls.Add(Me.CheckBox2)
        Me.grpLine1.Controls.Add(Me.chbAdd_P2)
        Me.grpLine1.Controls.Add(Me.chbAdd_P1)
        Me.grpLine1.ForeColor = System.Drawing.Color.White
        Me.grpLine1.Location = New System.Drawing.Point(26, 40)
        Me.grpLine1.Name = "grpLine1"
        Me.grpLine1.Size = New System.Drawing.Size(150, 158)
        Me.grpLine1.TabIndex = 25
        Me.grpLine1.TabStop = False
        '
        'chbDel_P5
        '
        Me.chbDel_P5.AutoSize = True
        Me.chbDel_P5.Location = New System.Drawing.Point(91, 128)
        Me.chbDel_P5.Name = "chbDel_P5"
        Me.chbDel_P5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbDel_P5.Size = New System.Drawing.Size(42, 17)
        Me.chbDel_P5.TabIndex = 32
        Me.chbDel_P5.Text = "Del"
        Me.chbDel_P5.UseVisualStyleBackColor = True
        '
        'chbDel_P4
        '
        Me.chbDel_P4.AutoSize = True
        Me.chbDel_P4.Location = New System.Drawing.Point(91, 102)
        Me.chbDel_P4.Name = "chbDel_P4"
        Me.chbDel_P4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbDel_P4.Size = New System.Drawing.Size(42, 17)
        Me.chbDel_P4.TabIndex = 31
        Me.chbDel_P4.Text = "Del"
        Me.chbDel_P4.UseVisualStyleBackColor = True
        '
        'chbDel_P3
        '
        Me.chbDel_P3.AutoSize = True
        Me.chbDel_P3.Location = New System.Drawing.Point(91, 76)
        Me.chbDel_P3.Name = "chbDel_P3"
        Me.chbDel_P3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbDel_P3.Size = New System.Drawing.Size(42, 17)
        Me.chbDel_P3.TabIndex = 30
        Me.chbDel_P3.Text = "Del"
        Me.chbDel_P3.UseVisualStyleBackColor = True
        '
        'chbDel_P2
        '
        Me.chbDel_P2.AutoSize = True
        Me.chbDel_P2.Location = New System.Drawing.Point(91, 50)
        Me.chbDel_P2.Name = "chbDel_P2"
        Me.chbDel_P2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbDel_P2.Size = New System.Drawing.Size(42, 17)
        Me.chbDel_P2.TabIndex = 29
        Me.chbDel_P2.Text = "Del"
        Me.chbDel_P2.UseVisualStyleBackColor = True
        '
        'chbDel_P1
        '
        Me.chbDel_P1.AutoSize = True
        Me.chbDel_P1.Location = New System.Drawing.Point(91, 24)
        Me.chbDel_P1.Name = "chbDel_P1"
        Me.chbDel_P1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbDel_P1.Size = New System.Drawing.Size(42, 17)
        Me.chbDel_P1.TabIndex = 28
        Me.chbDel_P1.Text = "Del"
        Me.chbDel_P1.UseVisualStyleBackColor = True
        '
        'chbAdd_P5
        '
        Me.chbAdd_P5.AutoSize = True
        Me.chbAdd_P5.Location = New System.Drawing.Point(17, 128)
        Me.chbAdd_P5.Name = "chbAdd_P5"
        Me.chbAdd_P5.Size = New System.Drawing.Size(81, 17)
        Me.chbAdd_P5.TabIndex = 6
        Me.chbAdd_P5.Text = "Add Point 5"
        Me.chbAdd_P5.UseVisualStyleBackColor = True
        '
        'chbAdd_P4
        '
        Me.chbAdd_P4.AutoSize = True
        Me.chbAdd_P4.Location = New System.Drawing.Point(17, 102)
        Me.chbAdd_P4.Name = "chbAdd_P4"
        Me.chbAdd_P4.Size = New System.Drawing.Size(81, 17)
        Me.chbAdd_P4.TabIndex = 5
        Me.chbAdd_P4.Text = "Add Point 4"
        Me.chbAdd_P4.UseVisualStyleBackColor = True
        '
        'chbAdd_P3
        '
        Me.chbAdd_P3.AutoSize = True
        Me.chbAdd_P3.Location = New System.Drawing.Point(17, 77)
        Me.chbAdd_P3.Name = "chbAdd_P3"
        Me.chbAdd_P3.Size = New System.Drawing.Size(81, 17)
        Me.chbAdd_P3.TabIndex = 4
        Me.chbAdd_P3.Text = "Add Point 3"
        Me.chbAdd_P3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(17, 76)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(59, 17)
        Me.CheckBox2.TabIndex = 3
        Me.CheckBox2.Text = "Point 1"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'chbAdd_P2
        '
        Me.chbAdd_P2.AutoSize = True
        Me.chbAdd_P2.Location = New System.Drawing.Point(17, 50)
        Me.chbAdd_P2.Name = "chbAdd_P2"
        Me.chbAdd_P2.Size = New System.Drawing.Size(81, 17)
        Me.chbAdd_P2.TabIndex = 2
        Me.chbAdd_P2.Text = "Add Point 2"
        Me.chbAdd_P2.UseVisualStyleBackColor = True
        '
        'chbAdd_P1
        '
        Me.chbAdd_P1.AutoSize = True
        Me.chbAdd_P1.Location = New System.Drawing.Point(17, 24)
        Me.chbAdd_P1.Name = "chbAdd_P1"
        Me.chbAdd_P1.Size = New System.Drawing.Size(81, 17)
        Me.chbAdd_P1.TabIndex = 1
        Me.chbAdd_P1.Text = "Add Point 1"
        Me.chbAdd_P1.UseVisualStyleBackColor = True
        '
        'chbLink
        '
        Me.chbLink.AutoSize = True
        Me.chbLink.ForeColor = System.Drawing.Color.White
        Me.chbLink.Location = New System.Drawing.Point(61, 209)
        Me.chbLink.Name = "chbLink"
        Me.chbLink.Size = New System.Drawing.Size(81, 17)
        Me.chbLink.TabIndex = 27
        Me.chbLink.Text = "link 1 and 5"
        Me.chbLink.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.BackColor = System.Drawing.Color.Silver
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnInsert.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(108, 232)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(75, 33)
        Me.btnInsert.TabIndex = 28
        Me.btnInsert.Text = "Insert"
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'fclsLines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(203, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.chbLink)
        Me.Controls.Add(Me.grpLine1)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "fclsLines"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.grpLine1.ResumeLayout(False)
        Me.grpLine1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Cancel also answers Escape and closes a modal dialog with DialogResult.Cancel. OK and Insert
    ''' set no DialogResult, so they do not close the form on their own.
    ''' </summary>
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    ''' <summary>
    ''' White text, as on the group and link box, keeps it readable on the form's dark grey (64, 64,
    ''' 64) background.
    ''' </summary>
    Friend WithEvents lblLine As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds five Add/Del rows spaced 26 pixels apart, from y 24 to 128. Add boxes sit at x 17 and
    ''' Del boxes at x 91, with RightToLeft placing each Del box right of its text.
    ''' </summary>
    Friend WithEvents grpLine1 As System.Windows.Forms.GroupBox
    Friend WithEvents chbAdd_P5 As System.Windows.Forms.CheckBox
    Friend WithEvents chbAdd_P4 As System.Windows.Forms.CheckBox
    Friend WithEvents chbAdd_P3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents chbAdd_P2 As System.Windows.Forms.CheckBox
    Friend WithEvents chbAdd_P1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Added to the form itself rather than grpLine1, so it sits below the group at y 209.
    ''' </summary>
    Friend WithEvents chbLink As System.Windows.Forms.CheckBox
    Friend WithEvents chbDel_P5 As System.Windows.Forms.CheckBox
    Friend WithEvents chbDel_P4 As System.Windows.Forms.CheckBox
    Friend WithEvents chbDel_P3 As System.Windows.Forms.CheckBox
    Friend WithEvents chbDel_P2 As System.Windows.Forms.CheckBox
    Friend WithEvents chbDel_P1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TabIndex 28 matches chbDel_P1, but tab order is counted per container, and chbDel_P1 lives
    ''' in grpLine1.
    ''' </summary>
    Friend WithEvents btnInsert As System.Windows.Forms.Button
End Class
