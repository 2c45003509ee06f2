''' <summary>
''' Shows North and East, as they stand when the form loads, in labels, starts the spinner at Nr,
''' and copies every later spinner change back into Nr.
''' </summary>
Public Class fclsAptToStpt

    Public North As String
    Public East As String
    Public Nr As Integer

    Private Sub fclsAptToStpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblNorth.Text = "N   " & North
        lblEast.Text = "E " & East
        numStpt.Value = Nr
    End Sub

    Private Sub numStpt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numStpt.ValueChanged
        Nr = CInt(numStpt.Value)
    End Sub

End Class
