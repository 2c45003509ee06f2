Partial Public Class fclsLines
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Add : puts the current map position into the checked point of the selected line, or moves
    ''' that point there when it is already set. Line n keeps points 1 to 5 at indices 5n-5 to 5n-1
    ''' of both tables, as Load reads them. "link 1 and 5" copies point 1 into point 5, closing the
    ''' line.
    ''' </summary>
    Private Sub Add()
        Dim FirstSlot As Integer = (fclsMain.intLine - 1) * 5
        Dim Slot As Integer = -1

        ' Any value of intLine other than 1 to 4 changes nothing, like Insert and Delete.
        If fclsMain.intLine >= 1 And fclsMain.intLine <= 4 Then
            If chbAdd_P1.CheckState = CheckState.Checked Then Slot = FirstSlot
            If chbAdd_P2.CheckState = CheckState.Checked Then Slot = FirstSlot + 1
            If chbAdd_P3.CheckState = CheckState.Checked Then Slot = FirstSlot + 2
            If chbAdd_P4.CheckState = CheckState.Checked Then Slot = FirstSlot + 3
            If chbAdd_P5.CheckState = CheckState.Checked Then Slot = FirstSlot + 4

            ' The new point takes X and Y from CurFeet and Z 0, in both tables.
            If Slot <> -1 Then
                fclsMain.tblCampLine(Slot).FalconX = fclsMain.CurFeet.X
                fclsMain.tblCampLine(Slot).FalconY = fclsMain.CurFeet.Y
                fclsMain.tblCampLine(Slot).FalconZ = 0
                fclsMain.tblMissionLine(Slot).FalconX = fclsMain.CurFeet.X
                fclsMain.tblMissionLine(Slot).FalconY = fclsMain.CurFeet.Y
                fclsMain.tblMissionLine(Slot).FalconZ = 0
            End If

            If chbLink.CheckState = CheckState.Checked Then
                fclsMain.tblCampLine(FirstSlot + 4).FalconX = fclsMain.tblCampLine(FirstSlot).FalconX
                fclsMain.tblCampLine(FirstSlot + 4).FalconY = fclsMain.tblCampLine(FirstSlot).FalconY
                fclsMain.tblCampLine(FirstSlot + 4).FalconZ = fclsMain.tblCampLine(FirstSlot).FalconZ
                fclsMain.tblMissionLine(FirstSlot + 4).FalconX = fclsMain.tblMissionLine(FirstSlot).FalconX
                fclsMain.tblMissionLine(FirstSlot + 4).FalconY = fclsMain.tblMissionLine(FirstSlot).FalconY
                fclsMain.tblMissionLine(FirstSlot + 4).FalconZ = fclsMain.tblMissionLine(FirstSlot).FalconZ
            End If
        End If

        ' As after Insert and Delete, the coordinates are read back from both tables and the
        ' dialog closes with OK.
        fclsMain.cntDTC.GetCallsignCoords()
        fclsMain.cntDTC.GetMissionCoords()
        DialogResult = DialogResult.OK
    End Sub

End Class
