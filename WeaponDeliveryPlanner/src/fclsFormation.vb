''' <summary>
''' The formation picker the data card opens from a steerpoint's formation box. The caller sets
''' Formation to the box's text, shows the dialog and, on OK, reads Formation back and, when
''' blnSetAll is set, gives that formation to every steerpoint.
''' </summary>
Public Class fclsFormation
    Public Formation As String = ""
    Public blnSetAll As Boolean = False

    Dim L As New DorveTo.CampLib

    Private Sub fclsFormation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' The names are the flight plan's formation codes 0 to 7, as CampLib spells them.
        lstFormation.Items.Clear()
        For i = 0 To 7
            lstFormation.Items.Add(L.FormationString(i))
        Next
        lstFormation.SelectedItem = Formation
        chbSetAll.Checked = blnSetAll
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lstFormation.SelectedIndex <> -1 Then Formation = CStr(lstFormation.SelectedItem)
        blnSetAll = chbSetAll.Checked
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lstFormation_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFormation.DoubleClick
        btnOK.PerformClick()
    End Sub
End Class
