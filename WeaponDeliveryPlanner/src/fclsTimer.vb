' Shows the timer start prompt and keeps a checkbox in step with fclsMain.blnCloseAfterTimer: it
' is read on load and written back on every change.
Option Explicit On
Public Class fclsTimer
    Public blnClose As Boolean

    Private Sub fclsTimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtQuestion.Text = "This will start the Timer" & Microsoft.VisualBasic.vbNewLine & "It will save your Callsign.ini every 30sec as long as the timer runs"
        If My.Forms.fclsMain.blnCloseAfterTimer = True Then
            chbCloseWdp.CheckState = CheckState.Checked
        Else
            chbCloseWdp.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub chbCloseWdp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCloseWdp.CheckedChanged
        ' CheckState converts to Boolean by value, so Unchecked (0) gives False and Checked gives
        ' True.
        blnClose = chbCloseWdp.CheckState
        My.Forms.fclsMain.blnCloseAfterTimer = blnClose
    End Sub
End Class
