''' <summary>
''' Asks for a callsign and stores it in fclsMain.strUserName once confirmed. The constructor
''' enables double-buffered painting, and Load hides the form while it sets colours, focuses the
''' text box and disables OK. Each key release in the text box enables OK only while the text is
''' non-empty. OK joins fclsMain.strFalconDir, strCallsignLoc, the callsign and ".ini" into a path.
''' If that file exists, the name is stored and DialogResult becomes OK. Otherwise a Yes/No/Cancel
''' warning appears, and only Yes does the same, while No or Cancel leave the form open.
''' </summary>
Public Class fclsUserName
    Public Sub New()
        InitializeComponent()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub fclsUserName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        lblCallsign.ForeColor = System.Drawing.Color.White
        txtCallsign.BackColor = System.Drawing.Color.White
        txtCallsign.Focus()
        btnOK.Enabled = False
        Me.Visible = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strLoc As String = ""
        Dim msgAnswer As DialogResult
        strLoc = My.Forms.fclsMain.strFalconDir & My.Forms.fclsMain.strCallsignLoc & txtCallsign.Text & ".ini"
        If System.IO.File.Exists(strLoc) = True Then
            My.Forms.fclsMain.strUserName = txtCallsign.Text
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            msgAnswer = MessageBox.Show("Callsign: " & strLoc & " not found." & Microsoft.VisualBasic.vbNewLine & "Are you sure you want to continue?", "Caution", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
            If msgAnswer = Windows.Forms.DialogResult.Yes Then
                My.Forms.fclsMain.strUserName = txtCallsign.Text
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub txtCallsign_KeyUp(ByVal sender As Object, _
             ByVal e As System.Windows.Forms.KeyEventArgs) _
             Handles txtCallsign.KeyUp
        Dim strDummy As String = ""
        strDummy = txtCallsign.Text
        If strDummy = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub
End Class
