' Edits one steerpoint's north and east coordinates, elevation and action, all read from
' fclsMain.cntDTC when the form loads. CheckCoords runs whenever the user leaves a coordinate box
' and again from Apply. It carries minutes of 60 or more into the degrees and rejects any non-zero
' value below the theater origin. Apply checks the coordinates and offers to switch the action to
' Precision. It then writes all four values back to fclsMain.cntDTC and closes the form, while
' Cancel closes without writing anything.
Imports DorveTo
Public Class fclsChangeSTPT

    Dim L As New CampLib
    Public blnVersion As Boolean

    Private Sub fclsChangeSTPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblSTPT.Text = "STPT: " & fclsMain.cntDTC.strSTPTnr
        mxtSTPT_N.Text = fclsMain.cntDTC.strSTPT_N
        mxtSTPT_E.Text = fclsMain.cntDTC.strSTPT_E
        mxtSTPT_elv.Text = fclsMain.cntDTC.strSTPT_Elv

        cboAction.Items.Clear()
        ' The empty entry lets a steerpoint have no action, and btnClear selects it.
        cboAction.Items.Add("")
        cboAction.Items.Add("Precision")
        For i As Integer = 0 To 26
            cboAction.Items.Add(L.ActionString(i))
        Next
        ' Sorting is switched on after all items are added, so the selection below matches by text
        ' rather than by the order of insertion.
        cboAction.Sorted = True

        cboAction.SelectedItem = fclsMain.cntDTC.strSTPT_Act


    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' These all-zero values make CheckCoords skip the theater check, because it accepts zero
        ' as the reset value.
        mxtSTPT_N.Text = "00,00.000"
        mxtSTPT_E.Text = "000,00.000"
        mxtSTPT_elv.Text = "0000"
        cboAction.SelectedItem = ""

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Apply()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub mxtSTPT_N_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles mxtSTPT_N.GotFocus

        ' Selecting the whole content lets typed input replace the current value instead of being
        ' inserted into it.
        mxtSTPT_N.SelectAll()

    End Sub

    Private Sub mxtSTPT_N_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtSTPT_N.Leave

        ' The result is ignored here, because CheckCoords itself shows the warning, resets the box
        ' and moves focus back to it.
        CheckCoords()

    End Sub

    Private Sub mxtSTPT_E_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtSTPT_E.GotFocus

        mxtSTPT_E.SelectAll()

    End Sub

    Private Sub mxtSTPT_E_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtSTPT_E.Leave

        CheckCoords()

    End Sub

    Private Sub mxtSTPT_elv_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtSTPT_elv.GotFocus

        mxtSTPT_elv.SelectAll()

    End Sub

    Public Sub SetVersion(ByVal Version As Boolean)

        blnVersion = Version
        ' With Version False the action box is disposed, so the action can no longer be edited.
        If Not blnVersion Then cboAction.Dispose()

    End Sub

    Private Function CheckCoords() As Boolean

        Dim strNorth As String
        Dim strEast As String
        Dim strGrad As String
        Dim intGrad As Integer
        Dim intDeg As Integer

        Dim dblGrad As Double

        Dim A As Double
        Dim B As Double

        Dim N As String
        Dim E As String

        N = mxtSTPT_N.Text
        E = mxtSTPT_E.Text

        ' Any parse failure is caught and ignored, which leaves B at zero so the latitude check
        ' below treats the value as unset.
        Try

            ' For "45,75.500", the comma is at position 3, so intDeg is 45 and the minutes are
            ' 75.5. That is 60 or more, so the text becomes "46,15.500". Only one carry is
            ' applied.
            intGrad = InStr(N, ",")
            strGrad = Mid(N, 1, intGrad - 1)   'get X coord
            intDeg = strGrad
            strNorth = Mid(N, intGrad + 1, Len(N))   'get Y coord
            dblGrad = strNorth
            If dblGrad >= 60 Then
                dblGrad = dblGrad - 60
                intDeg = intDeg + 1
                N = Format(intDeg, "00") & "," & Format(dblGrad, "00.000")
                mxtSTPT_N.Text = N
                B = N
            Else
                B = mxtSTPT_N.Text
            End If
        Catch
        End Try
        Try

            intGrad = InStr(E, ",")
            strGrad = Mid(E, 1, intGrad - 1)   'get X coord
            intDeg = strGrad
            strEast = Mid(E, intGrad + 1, Len(E))   'get Y coord
            dblGrad = strEast
            If dblGrad >= 60 Then
                dblGrad = dblGrad - 60
                intDeg = intDeg + 1
                ' Eastings use three degree digits, while northings use two.
                E = Format(intDeg, "000") & "," & Format(dblGrad, "00.000")
                mxtSTPT_E.Text = E
                A = E
            Else
                A = mxtSTPT_E.Text
            End If
        Catch
        End Try
        ' Zero is the reset value and passes, and any other value below the theater origin is
        ' rejected.
        If B = 0 Then
        ElseIf B < fclsMain.FALCON_ORIGIN_LAT Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 00,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtSTPT_N.Text = "00,00.000"
            mxtSTPT_N.Focus()
            Return False
        End If
        If A = 0 Then
        ElseIf A < fclsMain.FALCON_ORIGIN_LONG Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 000,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtSTPT_E.Text = "000,00.000"
            mxtSTPT_E.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub Apply()

        ' The coordinates are validated before anything is written, so a rejected value never
        ' reaches fclsMain.cntDTC.
        If CheckCoords() = False Then Exit Sub
        If mxtSTPT_elv.Text = "" Then mxtSTPT_elv.Text = 0

        ' If the user answers No, the current action is kept and the values are still saved.
        If Not (cboAction.SelectedItem = "Precision") Then
            Dim result As DialogResult = MessageBox.Show("The STPT is not set to a precision stpt." & vbNewLine & _
                            "The change will not have effect in Falcon," & vbNewLine & _
                            "do you want to change it to a precision stpt?", "Question", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                cboAction.SelectedItem = "Precision"
            End If
        End If

        fclsMain.cntDTC.strSTPT_N = mxtSTPT_N.Text
        fclsMain.cntDTC.strSTPT_E = mxtSTPT_E.Text
        fclsMain.cntDTC.strSTPT_Elv = mxtSTPT_elv.Text
        fclsMain.cntDTC.strSTPT_Act = cboAction.SelectedItem

        Me.Close()

    End Sub

End Class
