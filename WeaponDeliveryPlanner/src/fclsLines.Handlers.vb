' Lets the user pick one point slot (P1–P5) of the current mission line to add, move, insert at or
' delete, and sends the OK and Insert buttons to Add, Delete or Insert. On load the form reads
' fclsMain.intLine and the five matching entries of fclsMain.tblMissionLine. Slots whose FalconX
' is non-zero are marked green, and only the boxes that keep points in sequence are enabled. Each
' checkbox click then clears conflicting boxes, relabels and resizes OK, and sets blnAddDel, which
' btnOK_Click reads to choose Add or Delete. The click handlers depend on the colours and Enabled
' states that the load step sets.
Partial Public Class fclsLines
    Inherits System.Windows.Forms.Form

    Private Sub fclsLines_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' intLine is read only in this load handler, here and in the Select below, so changing it
        ' after the form has loaded does not affect this form.
        lblLine.Text = "Line " & fclsMain.intLine

        ' +++ Config what checkboxes are visible and choose
        chbAdd_P2.Enabled = False
        chbAdd_P3.Enabled = False
        chbAdd_P4.Enabled = False
        chbAdd_P5.Enabled = False
        chbDel_P2.Enabled = False
        chbDel_P3.Enabled = False
        chbDel_P4.Enabled = False
        chbDel_P5.Enabled = False
        chbLink.Enabled = False
        btnInsert.Visible = False

        ' 157 is the full-width OK. The add handlers shrink it to 75 when Insert is shown beside
        ' it.
        btnOK.Width = 157

        Select Case fclsMain.intLine

            Case 1
                ' A non-zero FalconX means the point is already placed. Both its boxes turn green,
                ' its delete box is enabled and the add box of the next slot is unlocked.
                If fclsMain.tblMissionLine(0).FalconX <> 0 Then
                    chbAdd_P1.ForeColor = Color.Green
                    chbDel_P1.ForeColor = Color.Green
                    chbAdd_P2.Enabled = True
                    chbDel_P1.Enabled = True
                End If
                If fclsMain.tblMissionLine(1).FalconX <> 0 Then
                    chbAdd_P2.ForeColor = Color.Green
                    chbDel_P2.ForeColor = Color.Green
                    chbAdd_P3.Enabled = True
                    chbDel_P2.Enabled = True
                End If
                If fclsMain.tblMissionLine(2).FalconX <> 0 Then
                    chbAdd_P3.ForeColor = Color.Green
                    chbDel_P3.ForeColor = Color.Green
                    chbAdd_P4.Enabled = True
                    chbDel_P3.Enabled = True
                End If
                If fclsMain.tblMissionLine(3).FalconX <> 0 Then
                    chbAdd_P4.ForeColor = Color.Green
                    chbDel_P4.ForeColor = Color.Green
                    chbAdd_P5.Enabled = True
                    chbDel_P4.Enabled = True
                End If
                ' P5 is the last slot, so only its own boxes change and there is no next add box
                ' to unlock.
                If fclsMain.tblMissionLine(4).FalconX <> 0 Then
                    chbAdd_P5.ForeColor = Color.Green
                    chbDel_P5.ForeColor = Color.Green
                    chbDel_P5.Enabled = True
                End If

            Case 2
                If fclsMain.tblMissionLine(5).FalconX <> 0 Then
                    chbAdd_P1.ForeColor = Color.Green
                    chbDel_P1.ForeColor = Color.Green
                    chbAdd_P2.Enabled = True
                    chbDel_P1.Enabled = True
                End If
                If fclsMain.tblMissionLine(6).FalconX <> 0 Then
                    chbAdd_P2.ForeColor = Color.Green
                    chbDel_P2.ForeColor = Color.Green
                    chbAdd_P3.Enabled = True
                    chbDel_P2.Enabled = True
                End If
                If fclsMain.tblMissionLine(7).FalconX <> 0 Then
                    chbAdd_P3.ForeColor = Color.Green
                    chbDel_P3.ForeColor = Color.Green
                    chbAdd_P4.Enabled = True
                    chbDel_P3.Enabled = True
                End If
                If fclsMain.tblMissionLine(8).FalconX <> 0 Then
                    chbAdd_P4.ForeColor = Color.Green
                    chbDel_P4.ForeColor = Color.Green
                    chbAdd_P5.Enabled = True
                    chbDel_P4.Enabled = True
                End If
                If fclsMain.tblMissionLine(9).FalconX <> 0 Then
                    chbAdd_P5.ForeColor = Color.Green
                    chbDel_P5.ForeColor = Color.Green
                    chbDel_P5.Enabled = True
                End If

            Case 3
                If fclsMain.tblMissionLine(10).FalconX <> 0 Then
                    chbAdd_P1.ForeColor = Color.Green
                    chbDel_P1.ForeColor = Color.Green
                    chbAdd_P2.Enabled = True
                    chbDel_P1.Enabled = True
                End If
                If fclsMain.tblMissionLine(11).FalconX <> 0 Then
                    chbAdd_P2.ForeColor = Color.Green
                    chbDel_P2.ForeColor = Color.Green
                    chbAdd_P3.Enabled = True
                    chbDel_P2.Enabled = True
                End If
                If fclsMain.tblMissionLine(12).FalconX <> 0 Then
                    chbAdd_P3.ForeColor = Color.Green
                    chbDel_P3.ForeColor = Color.Green
                    chbAdd_P4.Enabled = True
                    chbDel_P3.Enabled = True
                End If
                If fclsMain.tblMissionLine(13).FalconX <> 0 Then
                    chbAdd_P4.ForeColor = Color.Green
                    chbDel_P4.ForeColor = Color.Green
                    chbAdd_P5.Enabled = True
                    chbDel_P4.Enabled = True
                End If
                If fclsMain.tblMissionLine(14).FalconX <> 0 Then
                    chbAdd_P5.ForeColor = Color.Green
                    chbDel_P5.ForeColor = Color.Green
                    chbDel_P5.Enabled = True
                End If

            Case 4
                If fclsMain.tblMissionLine(15).FalconX <> 0 Then
                    chbAdd_P1.ForeColor = Color.Green
                    chbDel_P1.ForeColor = Color.Green
                    chbAdd_P2.Enabled = True
                    chbDel_P1.Enabled = True
                End If
                If fclsMain.tblMissionLine(16).FalconX <> 0 Then
                    chbAdd_P2.ForeColor = Color.Green
                    chbDel_P2.ForeColor = Color.Green
                    chbAdd_P3.Enabled = True
                    chbDel_P2.Enabled = True
                End If
                If fclsMain.tblMissionLine(17).FalconX <> 0 Then
                    chbAdd_P3.ForeColor = Color.Green
                    chbDel_P3.ForeColor = Color.Green
                    chbAdd_P4.Enabled = True
                    chbDel_P3.Enabled = True
                End If
                If fclsMain.tblMissionLine(18).FalconX <> 0 Then
                    chbAdd_P4.ForeColor = Color.Green
                    chbDel_P4.ForeColor = Color.Green
                    chbAdd_P5.Enabled = True
                    chbDel_P4.Enabled = True
                End If
                If fclsMain.tblMissionLine(19).FalconX <> 0 Then
                    chbAdd_P5.ForeColor = Color.Green
                    chbDel_P5.ForeColor = Color.Green
                    chbDel_P5.Enabled = True
                End If
        End Select

        If chbAdd_P4.Enabled = True Then
            chbLink.Enabled = True
        Else
            chbLink.Enabled = False
        End If

    End Sub

    ' Add_Pn ' +++ Add function: uncheck all checkboxes except the one selected
    Private Sub chbAdd_P1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAdd_P1.Click
        ' Click is raised after the box toggles, so CheckState is already the new state. The other
        ' add boxes are cleared only when this one became checked, which makes the five add boxes
        ' act as a single choice; unchecking leaves them alone.
        If chbAdd_P1.CheckState = CheckState.Checked Then
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        ' Add and delete are exclusive, so every delete box is cleared whether this box was
        ' checked or unchecked.
        chbDel_P1.CheckState = CheckState.Unchecked
        chbDel_P2.CheckState = CheckState.Unchecked
        chbDel_P3.CheckState = CheckState.Unchecked
        chbDel_P4.CheckState = CheckState.Unchecked
        chbDel_P5.CheckState = CheckState.Unchecked
        ' P1 never offers Insert, so OK returns to full width.
        btnOK.Width = 157
        btnInsert.Visible = False
        ' Green, set in fclsLines_Load, means the slot already holds a point, so OK is labelled
        ' "MOVE" instead of "ADD". The label changes only the text; OK calls Add in both cases.
        If chbAdd_P1.ForeColor = Color.Green Then
            btnOK.Text = "MOVE"
        Else
            btnOK.Text = "ADD"
        End If
        ' Set on every click, checked or not, so the next OK press runs Add.
        blnAddDel = True
    End Sub

    Private Sub chbAdd_P2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAdd_P2.Click
        If chbAdd_P2.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        chbDel_P1.CheckState = CheckState.Unchecked
        chbDel_P2.CheckState = CheckState.Unchecked
        chbDel_P3.CheckState = CheckState.Unchecked
        chbDel_P4.CheckState = CheckState.Unchecked
        chbDel_P5.CheckState = CheckState.Unchecked
        If chbAdd_P2.ForeColor = Color.Green Then
            btnOK.Text = "MOVE"
        Else
            btnOK.Text = "ADD"
        End If
        ' Add P3 is enabled only when P2 already exists. Insert therefore appears beside a
        ' half-width OK only when P2 is a placed point.
        If chbAdd_P3.Enabled = True Then
            btnOK.Width = 75
            btnInsert.Visible = True
        End If
        blnAddDel = True
    End Sub

    Private Sub chbAdd_P3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAdd_P3.Click
        If chbAdd_P3.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        chbDel_P1.CheckState = CheckState.Unchecked
        chbDel_P2.CheckState = CheckState.Unchecked
        chbDel_P3.CheckState = CheckState.Unchecked
        chbDel_P4.CheckState = CheckState.Unchecked
        chbDel_P5.CheckState = CheckState.Unchecked
        If chbAdd_P3.ForeColor = Color.Green Then
            btnOK.Text = "MOVE"
        Else
            btnOK.Text = "ADD"
        End If
        ' Same rule one slot on: Insert appears only when P3 already exists, since that is what
        ' unlocks Add P4.
        If chbAdd_P4.Enabled = True Then
            btnOK.Width = 75
            btnInsert.Visible = True
        End If
        blnAddDel = True
    End Sub

    Private Sub chbAdd_P4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAdd_P4.Click
        If chbAdd_P4.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        chbDel_P1.CheckState = CheckState.Unchecked
        chbDel_P2.CheckState = CheckState.Unchecked
        chbDel_P3.CheckState = CheckState.Unchecked
        chbDel_P4.CheckState = CheckState.Unchecked
        chbDel_P5.CheckState = CheckState.Unchecked
        If chbAdd_P4.ForeColor = Color.Green Then
            btnOK.Text = "MOVE"
        Else
            btnOK.Text = "ADD"
        End If
        ' Add P5 is unlocked only when P4 exists, so Insert is offered only for a placed P4.
        If chbAdd_P5.Enabled = True Then
            btnOK.Width = 75
            btnInsert.Visible = True
        End If
        blnAddDel = True
    End Sub

    Private Sub chbAdd_P5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAdd_P5.Click
        If chbAdd_P5.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
        End If
        chbDel_P1.CheckState = CheckState.Unchecked
        chbDel_P2.CheckState = CheckState.Unchecked
        chbDel_P3.CheckState = CheckState.Unchecked
        chbDel_P4.CheckState = CheckState.Unchecked
        chbDel_P5.CheckState = CheckState.Unchecked
        ' P5 has no later point to insert before, so OK goes back to full width. Insert is
        ' hidden.
        btnOK.Width = 157
        btnInsert.Visible = False
        If chbAdd_P5.ForeColor = Color.Green Then
            btnOK.Text = "MOVE"
        Else
            btnOK.Text = "ADD"
        End If
        blnAddDel = True
    End Sub

    ' Del_Pn ' +++ Delete function: uncheck all add checkboxes
    Private Sub chbDel_P1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDel_P1.Click
        ' Only the add boxes are cleared and other delete boxes keep their state, so several
        ' points can be ticked for deletion at the same time.
        If chbDel_P1.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        ' Delete never offers Insert, so OK returns to full width with the Delete label.
        btnOK.Width = 157
        btnOK.Text = "Delete"
        btnInsert.Visible = False
        ' False sends btnOK_Click to Delete.
        blnAddDel = False
    End Sub

    Private Sub chbDel_P2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDel_P2.Click
        If chbDel_P2.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        btnOK.Width = 157
        btnOK.Text = "Delete"
        btnInsert.Visible = False
        blnAddDel = False
    End Sub

    Private Sub chbDel_P3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDel_P3.Click
        If chbDel_P3.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        btnOK.Width = 157
        btnOK.Text = "Delete"
        btnInsert.Visible = False
        blnAddDel = False
    End Sub

    Private Sub chbDel_P4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDel_P4.Click
        If chbDel_P4.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        btnOK.Width = 157
        btnOK.Text = "Delete"
        btnInsert.Visible = False
        blnAddDel = False
    End Sub

    Private Sub chbDel_P5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDel_P5.Click
        If chbDel_P5.CheckState = CheckState.Checked Then
            chbAdd_P1.CheckState = CheckState.Unchecked
            chbAdd_P2.CheckState = CheckState.Unchecked
            chbAdd_P3.CheckState = CheckState.Unchecked
            chbAdd_P4.CheckState = CheckState.Unchecked
            chbAdd_P5.CheckState = CheckState.Unchecked
        End If
        btnOK.Width = 157
        btnOK.Text = "Delete"
        btnInsert.Visible = False
        blnAddDel = False
    End Sub

    Private Sub chbLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLink.Click
        ' Link leaves the add and delete boxes untouched and only makes OK run Add.
        blnAddDel = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' blnAddDel holds the mode set by the last add, delete or link click: True runs Add and
        ' False runs Delete.
        If blnAddDel = True Then
            Add()
        Else
            Delete()
        End If
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' Insert is shown only by the Add P2, P3 and P4 handlers. It is hidden on load, by Add P1
        ' and Add P5, and by every delete click.
        Insert()
    End Sub

End Class
