''' <summary>
''' Shows the help text of a DTC tab (its Info button). The caller sets infoText before ShowDialog.
''' </summary>
Public Class fclsInfo

    Public infoText As String = ""

    Private Sub fclsInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblInfo.Text = infoText
    End Sub

End Class
