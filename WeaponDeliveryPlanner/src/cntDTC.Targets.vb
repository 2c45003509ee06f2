' Manages the 100-entry weapon target list of the DTC control. It edits either the campaign table
' tblCampTgt or the mission table tblMissionTgt on the main form, and the shared flag blnCamp_TE
' decides which one each handler reads and writes. Button handlers set that flag, copy all entries
' between the two tables, clear one table, and load or save target files, and they mark
' blnCallsignSaved or blnMissionSaved as unsaved after a change. FillTargets rebuilds dgvTargets
' from the chosen table, and a double click on a row opens an edit dialog whose result is written
' back into that table before the grid is refilled. LoadTarget first runs CheckTargetHeader, which
' puts a "[STPT]" line in front of a file that lacks one before the loader reads it.
Option Explicit On

Imports System.IO
Imports DorveTo

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'control to make and save an DTC file
    'define program wide variables

    '
    Dim RowIndex As Integer

#Region "DTC Waypoint Targets"
    ''' <summary>
    ''' Selects the campaign table. Every later fill, edit, clear and load in this control follows
    ''' blnCamp_TE, so the flag is set before Camp_TE is called.
    ''' </summary>
    Private Sub btnTgtCampaign_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btnTgtCampaign.Click
        blnCamp_TE = True

        Camp_TE()
    End Sub

    ''' <summary>
    ''' Same as the campaign button, but it sets blnCamp_TE to False, so the mission table becomes
    ''' the one shown and edited.
    ''' </summary>
    Private Sub btnTgtTE_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles btnTgtTE.Click
        blnCamp_TE = False

        Camp_TE()
    End Sub

    ''' <summary>
    ''' Overwrites all 100 campaign entries with the mission entries; the mission table itself is
    ''' left unchanged.
    ''' </summary>
    Private Sub btnCopyTgtMtoC_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btnCopyTgtMtoC.Click
        '
        CopyTargetsMtoC()
    End Sub

    ''' <summary>
    ''' Overwrites all 100 mission entries with the campaign entries; the campaign table itself is
    ''' left unchanged.
    ''' </summary>
    Private Sub btnCopyTgtCtoM_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btnCopyTgtCtoM.Click
        '
        CopyTargetsCtoM()
    End Sub

    ''' <summary>
    ''' Resets only the table currently chosen by blnCamp_TE; the other table keeps its entries.
    ''' </summary>
    Private Sub btnClearTgt_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles btnClearTgt.Click
        '
        ClearTargets()
    End Sub

    Private Sub btnSaveDtcTgt_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles btnSaveDtcTgt.Click
        ' Saves through the main form, first the callsign DTC with True and then the TE DTC in
        ' "Both" mode, whichever table is selected here.
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub

    Private Sub btnLoad_Target_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btnLoad_Target.Click

        Open_File("target")

        ' A disabled campaign button is taken to mean the callsign data is active, so the callsign
        ' flag is cleared; otherwise the mission flag is cleared. Check_Saved_Status then runs
        ' with the changed flag.
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    Private Sub btnSave_Target_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btnSave_Target.Click
        Save_File("target")
    End Sub

    Private Sub btnSaveList_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles btnSaveList.Click

        ' The file name comes straight from the text box and is appended to the program path with
        ' a backslash.
        Dim LFile As String = fclsMain.ProgramPath & "\" & txtTargetList.Text

        ' ChangeExtension swaps or adds the extension. A list named "Strike.txt" becomes
        ' "Strike.jpg" in the program path, and a name with no extension gets ".jpg" appended.
        LFile = System.IO.Path.ChangeExtension(LFile, "jpg")

        ' Both halves of the list are given the same path.
        SaveTgtListLeft(LFile)
        SaveTgtListRight(LFile)
    End Sub

    Private Sub btnTgtInfo_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btnTgtInfo.Click
        ' The text is only shown in a modal dialog. The 100-target limit it quotes matches the
        ' fixed 0 to 99 loops in this file.
        Dim fclsInfo As New fclsInfo
        fclsInfo.infoText = "You can create a list with a maximum of 100 targets." & _
                            ControlChars.NewLine & _
                            "The targets are the location of an object of your choice." & _
                            ControlChars.NewLine & _
                            "The list can be saved and taken on a flight." & _
                            ControlChars.NewLine & _
                            "Although the Target list is saved in your DTC, this has no effect in BMS. (for now)" & _
                            ControlChars.NewLine & _
                            "Use the list as you like."
        fclsInfo.ShowDialog()
    End Sub

    'opens the chg Target form
    'this form reads the value from the edited cell in the datagridview
    'and displays them on the form
    'the value in the datagridview is updates by the new value from the form
    'after changing the data, it saves it to the global table
    'the dgv is then refreshed
    Private Sub dgvTargets_MouseDoubleClick(ByVal sender As Object, _
                                            ByVal e As System.Windows.Forms.MouseEventArgs) _
                                            Handles dgvTargets.MouseDoubleClick
        Dim TgtIndex As Integer
        Dim TgtNorth As String
        Dim TgtEast As String
        Dim TgtElv As String
        Dim TgtAction As String
        Dim TgtBuilding As String

        ' Get the cell coordinates at the mouse position - like cell index
        Dim ht As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
        ' sender is typed as Object, so HitTest is resolved at run time. A RowIndex of -1 means
        ' the click landed on a header or outside the rows, and no dialog is opened.
        If ht.RowIndex = -1 Then Return
        '
        TgtNorth = ""
        ' These empty strings are what the change dialog receives if no selected row is found
        ' below.
        TgtEast = ""
        TgtElv = ""
        TgtBuilding = ""
        'read the values from the edited cell
        ' Get cell value (optional)
        Try
            ' Only the first selected row is used. Each cell is read by moving CurrentCell across
            ' columns 0 to 5, in the order FillTargets writes them: number, North, East,
            ' elevation, action text, target. Any exception is swallowed, and the values read so
            ' far are kept.
            For y As Integer = 0 To dgvTargets.Rows.Count - 1
                If dgvTargets.Rows(y).Selected = True Then
                    dgvTargets.CurrentCell = dgvTargets.Item(0, y)
                    ' Column 0 holds the 1-based row number, so a row shown as 7 becomes index 6
                    ' into the target tables.
                    TgtIndex = CInt(dgvTargets.CurrentCell.Value - 1)
                    '
                    dgvTargets.CurrentCell = dgvTargets.Item(1, y)
                    TgtNorth = CStr(dgvTargets.CurrentCell.Value)
                    '
                    dgvTargets.CurrentCell = dgvTargets.Item(2, y)
                    TgtEast = CStr(dgvTargets.CurrentCell.Value)
                    '
                    dgvTargets.CurrentCell = dgvTargets.Item(3, y)
                    TgtElv = CStr(dgvTargets.CurrentCell.Value)
                    '
                    dgvTargets.CurrentCell = dgvTargets.Item(4, y)
                    TgtAction = CStr(dgvTargets.CurrentCell.Value)
                    '
                    dgvTargets.CurrentCell = dgvTargets.Item(5, y)
                    TgtBuilding = CStr(dgvTargets.CurrentCell.Value)
                    '
                    Exit For
                End If
            Next y
        Catch ex As Exception
        End Try
        '
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'this opens the selection list
            Dim fclsTargetSelection As New fclsTargetSelection
            ' A left double click opens the target selection list. On OK its coordinates, North,
            ' East and building replace the entry at TgtIndex in the table chosen by blnCamp_TE,
            ' and the matching saved flag is cleared. Action is left untouched.
            Dim result As DialogResult = fclsTargetSelection.ShowDialog()
            If result = DialogResult.OK Then
                'save the data
                If blnCamp_TE = True Then
                    'change the campaign data
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).FalconX = fclsTargetSelection.UseFalconX
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).FalconY = fclsTargetSelection.UseFalconY
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).FalconZ = fclsTargetSelection.UseFalconZ
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).North = fclsTargetSelection.UseNorth
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).East = fclsTargetSelection.UseEast
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).Target = fclsTargetSelection.UseBuilding
                    blnCallsignSaved = False
                Else
                    'change the mission data
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).FalconX = fclsTargetSelection.UseFalconX
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).FalconY = fclsTargetSelection.UseFalconY
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).FalconZ = fclsTargetSelection.UseFalconZ
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).North = fclsTargetSelection.UseNorth
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).East = fclsTargetSelection.UseEast
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).Target = fclsTargetSelection.UseBuilding
                    blnMissionSaved = False
                End If
                '
                FillTargets()
            End If
        Else
            '===============
            'this form changes the target data
            'it reads the available data (above) and sends the to the form
            'when the form returns with OK
            'the data is used to update the target table
            '
            Dim fclsChangeTgt As New fclsChangeTgt

            ' Any other button opens the change dialog filled with the row's values. TargetNr gets
            ' back the 1-based number shown in the grid.
            fclsChangeTgt.TargetNr = TgtIndex + 1
            fclsChangeTgt.UseNorth = TgtNorth
            fclsChangeTgt.UseEast = TgtEast
            ' The elevation cell holds the absolute FalconZ value, so the dialog receives a
            ' non-negative number here.
            fclsChangeTgt.UseElv = CInt(TgtElv)
            fclsChangeTgt.UseBuilding = TgtBuilding
            '
            Dim result As DialogResult = fclsChangeTgt.ShowDialog()
            If result = DialogResult.OK Then
                'save the data
                If blnCamp_TE = True Then
                    'change the campaign data
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).FalconX = fclsChangeTgt.UseFalconX
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).FalconY = fclsChangeTgt.UseFalconY
                    ' In this path FalconZ is taken from the dialog's UseElv rather than from a
                    ' FalconZ property, while Action again stays as it was.
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).FalconZ = fclsChangeTgt.UseElv
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).North = fclsChangeTgt.UseNorth
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).East = fclsChangeTgt.UseEast
                    My.Forms.fclsMain.tblCampTgt(TgtIndex).Target = fclsChangeTgt.UseBuilding
                    blnCallsignSaved = False
                Else
                    'change the mission data
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).FalconX = fclsChangeTgt.UseFalconX
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).FalconY = fclsChangeTgt.UseFalconY
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).FalconZ = fclsChangeTgt.UseElv
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).North = fclsChangeTgt.UseNorth
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).East = fclsChangeTgt.UseEast
                    My.Forms.fclsMain.tblMissionTgt(TgtIndex).Target = fclsChangeTgt.UseBuilding
                    blnMissionSaved = False
                End If
                'refresh the data grid view
                FillTargets()
            End If
        End If

    End Sub


#End Region

#Region "Callsign Targets"
    'fillst the target dgv
    Private Sub FillTargets()
        '
        If blnLoaded = False Or My.Forms.fclsMain.blnLoaded = False Then Exit Sub
        '
        dgvTargets.Rows.Clear()
        '
        If blnCamp_TE = True Then
            ' This runs only after both this control and the main form report loaded. The grid
            ' always gets exactly 100 rows numbered 1 to 100, which the double-click handler turns
            ' back into indices by subtracting 1. Elevation shows the absolute FalconZ, so a
            ' stored -1500 appears as 1500.
            For i As Integer = 0 To 99
                dgvTargets.Rows.Add(New Object() {i + 1, _
                                                  My.Forms.fclsMain.tblCampTgt(i).North, _
                                                  My.Forms.fclsMain.tblCampTgt(i).East, _
                                                  Math.Abs(My.Forms.fclsMain.tblCampTgt(i).FalconZ), _
                                                  L.ActionString(My.Forms.fclsMain.tblCampTgt(i).Action), _
                                                  My.Forms.fclsMain.tblCampTgt(i).Target})
            Next i
        Else
            ' Mission rows use the same column layout as campaign rows, and the double-click
            ' handler relies on that layout.
            For i As Integer = 0 To 99
                dgvTargets.Rows.Add(New Object() {i + 1, _
                                              My.Forms.fclsMain.tblMissionTgt(i).North, _
                                              My.Forms.fclsMain.tblMissionTgt(i).East, _
                                              Math.Abs(My.Forms.fclsMain.tblMissionTgt(i).FalconZ), _
                                              L.ActionString(My.Forms.fclsMain.tblMissionTgt(i).Action), _
                                              My.Forms.fclsMain.tblMissionTgt(i).Target})
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Clearing loops over the whole array length rather than a fixed 100. It writes zero
    ''' coordinates, zero-filled North and East text, Action -1 and "Not set" to each entry.
    ''' </summary>
    Private Sub ClearTargets()
        '        
        If blnCamp_TE = True Then
            For i As Integer = 0 To My.Forms.fclsMain.tblCampTgt.Length - 1
                My.Forms.fclsMain.tblCampTgt(i).FalconX = 0.0F
                My.Forms.fclsMain.tblCampTgt(i).FalconY = 0.0F
                My.Forms.fclsMain.tblCampTgt(i).FalconZ = 0.0F
                My.Forms.fclsMain.tblCampTgt(i).North = "00,00.000"
                My.Forms.fclsMain.tblCampTgt(i).East = "000,00.000"
                My.Forms.fclsMain.tblCampTgt(i).Action = -1
                My.Forms.fclsMain.tblCampTgt(i).Target = "Not set"
            Next i
            blnCallsignSaved = False
        Else
            For i As Integer = 0 To My.Forms.fclsMain.tblMissionTgt.Length - 1
                My.Forms.fclsMain.tblMissionTgt(i).FalconX = 0.0F
                My.Forms.fclsMain.tblMissionTgt(i).FalconY = 0.0F
                My.Forms.fclsMain.tblMissionTgt(i).FalconZ = 0.0F
                My.Forms.fclsMain.tblMissionTgt(i).North = "00,00.000"
                My.Forms.fclsMain.tblMissionTgt(i).East = "000,00.000"
                My.Forms.fclsMain.tblMissionTgt(i).Action = -1
                My.Forms.fclsMain.tblMissionTgt(i).Target = "Not set"
            Next i
            blnMissionSaved = False
        End If
        ' The saved status is updated before the grid is refilled, so it reflects the flag just
        ' cleared.
        Check_Saved_Status()
        'refresh the data grid view
        FillTargets()
    End Sub

    'Targets: copy mission to campaign
    Public Sub CopyTargetsMtoC()
        '
        For i As Integer = 0 To 99
            ' The copy goes field by field over the fixed indices 0 to 99, so both tables need at
            ' least 100 entries. The campaign side is overwritten.
            My.Forms.fclsMain.tblCampTgt(i).FalconX = My.Forms.fclsMain.tblMissionTgt(i).FalconX
            My.Forms.fclsMain.tblCampTgt(i).FalconY = My.Forms.fclsMain.tblMissionTgt(i).FalconY
            My.Forms.fclsMain.tblCampTgt(i).FalconZ = My.Forms.fclsMain.tblMissionTgt(i).FalconZ
            My.Forms.fclsMain.tblCampTgt(i).North = My.Forms.fclsMain.tblMissionTgt(i).North
            My.Forms.fclsMain.tblCampTgt(i).East = My.Forms.fclsMain.tblMissionTgt(i).East
            My.Forms.fclsMain.tblCampTgt(i).Action = My.Forms.fclsMain.tblMissionTgt(i).Action
            My.Forms.fclsMain.tblCampTgt(i).Target = My.Forms.fclsMain.tblMissionTgt(i).Target
        Next i
        'these are in the campaign directory
        blnCallsignSaved = False
        'update the saved status and refresh the data grid view
        Check_Saved_Status()
        ' Camp_TE is called with blnCamp_TE unchanged, after the saved status has been updated.
        Camp_TE()
    End Sub

    'Targets: copy campaign to mission 
    Public Sub CopyTargetsCtoM()
        '
        For i As Integer = 0 To 99
            ' Mirror of CopyTargetsMtoC: mission entries 0 to 99 are overwritten from the campaign
            ' table, and the mission flag is cleared.
            My.Forms.fclsMain.tblMissionTgt(i).FalconX = My.Forms.fclsMain.tblCampTgt(i).FalconX
            My.Forms.fclsMain.tblMissionTgt(i).FalconY = My.Forms.fclsMain.tblCampTgt(i).FalconY
            My.Forms.fclsMain.tblMissionTgt(i).FalconZ = My.Forms.fclsMain.tblCampTgt(i).FalconZ
            My.Forms.fclsMain.tblMissionTgt(i).North = My.Forms.fclsMain.tblCampTgt(i).North
            My.Forms.fclsMain.tblMissionTgt(i).East = My.Forms.fclsMain.tblCampTgt(i).East
            My.Forms.fclsMain.tblMissionTgt(i).Action = My.Forms.fclsMain.tblCampTgt(i).Action
            My.Forms.fclsMain.tblMissionTgt(i).Target = My.Forms.fclsMain.tblCampTgt(i).Target
        Next i
        'not saved, mission data has changed
        blnMissionSaved = False
        'update the saved status and refresh the data grid view
        Check_Saved_Status()
        Camp_TE()
    End Sub

    Private Sub SaveTarget(ByVal fName As String)
        ' The writer is chosen by blnCamp_TE, so the same file name goes to either the callsign or
        ' the mission target save.
        Dim SaveCallsign_DTC As New clsSaveDTC
        If blnCamp_TE = True Then
            SaveCallsign_DTC.SaveCallsign_WpnTarget(fName)
        Else
            SaveCallsign_DTC.SaveMission_WpnTarget(fName)
        End If
    End Sub
    '
    Private Sub LoadTarget(ByVal fName As String)
        '
        If Not CheckTargetHeader(fName) Then Exit Sub
        '
        Dim LoadCallsign_DTC As New clsLoadDTC
        ' CheckTargetHeader has already run, and a failed rewrite left above, so the loader sees a
        ' file that contains a "[STPT]" line.
        If blnCamp_TE = True Then
            ' The loader fills the table chosen by blnCamp_TE, and FillTargets then shows that
            ' same table.
            LoadCallsign_DTC.GetCallsignWpnTarget(fName)
        Else
            LoadCallsign_DTC.GetMissionWpnTarget(fName)
        End If
        '
        FillTargets()
    End Sub
    '
    Private Function CheckTargetHeader(ByVal fName As String) As Boolean
        Dim txtCheckHeader As String()
        Dim CheckHeader As Boolean
        ' Returns True unless the header had to be added and writing it failed. A file that
        ' already has the line is not rewritten.
        CheckTargetHeader = True
        '
        Dim i As Integer
        ' The file is opened outside the Try, so a missing or locked file throws to the caller
        ' here.
        Dim FileStreamTxt As New FileStream(fName, FileMode.Open, FileAccess.Read)
        Dim StreamReaderTxt As New StreamReader(FileStreamTxt)
        '
        Dim thisLine As String = ""
        CheckHeader = False
        '
        ReDim txtCheckHeader(0)
        i = 0
        Try
            Do Until StreamReaderTxt.EndOfStream
                ' The array grows by one before each line is stored, so after n lines it holds n+1
                ' elements and the last one is Nothing. For lines "a" and "b" it ends as {"a",
                ' "b", Nothing}.
                ReDim Preserve txtCheckHeader(txtCheckHeader.Length)
                txtCheckHeader(i) = StreamReaderTxt.ReadLine
                ' The match is exact and case-sensitive against the whole line, so " [STPT]" with
                ' a leading space does not count. Read errors are swallowed, and the check uses
                ' the lines read so far.
                If txtCheckHeader(i) = "[STPT]" Then CheckHeader = True
                i += 1
            Loop
        Catch ex As Exception
        End Try
        FileStreamTxt.Flush()
        FileStreamTxt.Close()
        '
        If CheckHeader = False Then
            Dim thisString As String
            Dim Sreader As System.IO.StreamWriter = Nothing
            '
            thisString = "[STPT]"
            ' Rebuilds the text with "[STPT]" first and each stored line after a vbNewLine. The
            ' trailing Nothing adds an empty string, so lines "a" and "b" are written as "[STPT]",
            ' "a", "b" followed by a final line break, and an empty file becomes "[STPT]" plus a
            ' line break.
            For i = 0 To txtCheckHeader.Length - 1
                thisString = thisString & vbNewLine & txtCheckHeader(i)
            Next i
            '
            ' Write the text to a file
            Try
                ' CreateText replaces the existing file. On any write error the message is shown
                ' and False is returned, so LoadTarget stops before loading.
                Sreader = System.IO.File.CreateText(fName)
                Sreader.Write(thisString)
                Sreader.Flush()
            Catch ex As Exception
                CheckTargetHeader = False
                MessageBox.Show(ex.Message)
            Finally
                ' Dispose runs whether or not the write failed, and is skipped only when
                ' CreateText never returned a writer.
                If Sreader IsNot Nothing Then Sreader.Dispose()
            End Try

        End If
        '
    End Function


    ''' <summary>
    ''' Writes all 100 entries of the chosen table to the main form's strTarget_file as
    ''' "wpntarget_N=X, Y, Z, Action, Target" lines, with N from 0 to 99. The lines are joined by
    ''' line breaks, with none after the last.
    ''' </summary>
    Private Sub SaveTargetOld()
        ' Save LINE
        Dim Action As String
        Dim Target As String
        Dim thisLine As String = ""
        Dim X, Y, Z As String
        For i As Integer = 0 To 99
            '
            If blnCamp_TE = True Then
                ' The format keeps six decimals and at least one integer digit, so 12.5 becomes
                ' "12.500000".
                X = Format((My.Forms.fclsMain.tblCampTgt(i).FalconX), "#0.000000")
                Y = Format((My.Forms.fclsMain.tblCampTgt(i).FalconY), "#0.000000")
                ' Z is always written as zero or negative: a FalconZ of 1500 or -1500 both become
                ' "-1500.000000".
                Z = Format((Math.Abs(My.Forms.fclsMain.tblCampTgt(i).FalconZ) * -1), "#0.000000")
                Action = CStr(My.Forms.fclsMain.tblCampTgt(i).Action)
                Target = My.Forms.fclsMain.tblCampTgt(i).Target
            Else
                X = Format((My.Forms.fclsMain.tblMissionTgt(i).FalconX), "#0.000000")
                Y = Format((My.Forms.fclsMain.tblMissionTgt(i).FalconY), "#0.000000")
                Z = Format((Math.Abs(My.Forms.fclsMain.tblMissionTgt(i).FalconZ) * -1), "#0.000000")
                Action = CStr(My.Forms.fclsMain.tblMissionTgt(i).Action)
                Target = My.Forms.fclsMain.tblMissionTgt(i).Target
            End If
            '
            If X = "0" Then X = "0.000000"
            If Y = "0" Then Y = "0.000000"
            If Z = "0" Then Z = "0.000000"
            ' An empty action text is written as 0.
            If Action = "" Then Action = CStr(0)
            If i = 0 Then
                thisLine = "wpntarget_" & CStr(i) & "=" & X & ", " & Y & ", " & Z & ", " & Action & ", " & Target
            Else
                thisLine = thisLine & ControlChars.NewLine & "wpntarget_" & CStr(i) & "=" & X & ", " & Y & ", " & Z & ", " & Action & ", " & Target
            End If
        Next i

        Dim Sreader As System.IO.StreamWriter
        ' Write the text to a file
        Try
            ' CreateText overwrites any existing file. A failure shows a message instead of
            ' throwing.
            Sreader = System.IO.File.CreateText(My.Forms.fclsMain.strTarget_file)
            Sreader.Write(thisLine)
            Sreader.Flush()
            Sreader.Dispose()
        Catch Ex As Exception
            MsgBox("LINE file could not be created or written to." & ControlChars.NewLine & _
                   "Please verify that the fName is correct, and that you have write permissions " & _
                   "for the desired directory." & ControlChars.NewLine & ControlChars.NewLine & _
                   "Exception: " & Ex.Message)
        End Try

    End Sub
    '
    Private Sub LoadTargetOld()
        ' Lines(100) has 101 slots. Lines never read stay Nothing, which compares equal to ""
        ' below, so those entries keep the defaults.
        Dim Lines(100) As String, LineCount As Integer
        Dim fReader As String
        Dim X, Y, Z As String
        Dim strAction As String
        Dim strTarget As String
        '
        'only read the file if it exists
        If System.IO.File.Exists(My.Forms.fclsMain.strTarget_file) = True Then
            '
            Dim FileStreamTxt As New FileStream(My.Forms.fclsMain.strTarget_file, FileMode.Open, FileAccess.Read)
            Dim StreamReaderTxt As New StreamReader(FileStreamTxt)

            Try
                Do Until StreamReaderTxt.EndOfStream
                    Lines(LineCount) = StreamReaderTxt.ReadLine
                    LineCount += 1
                Loop
            Catch ex As Exception
                'Handles any errors that have been encountered, including
                'cases where StreamReaderTxt may be nothing.
                MessageBox.Show("An error has occurred with reading " & _
                                 "the Target file! Error: " & ex.Message, _
                                 "Open System", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The stream is closed and the load ends before any table entry has been changed.
                FileStreamTxt.Close()
                Exit Sub
            End Try
            FileStreamTxt.Flush()
            FileStreamTxt.Close()
        End If
        '
        For curLine As Integer = 0 To 99
            ' Defaults for each entry are zero coordinates, action "-1" and "Not set". A missing
            ' file or line leaves them in place, so that entry is stored with Action -1.
            X = "0.000000"
            Y = "0.000000"
            Z = "0.000000"
            strAction = "-1"
            strTarget = "Not set"
            fReader = Lines(curLine)
            If fReader <> "" Then
                Try
                    ' Everything after the first "=" is split into five comma-separated fields, in
                    ' the order SaveTargetOld writes them: X, Y, Z, action, target. If any step
                    ' throws, all five return to the defaults.
                    fReader = fReader.Substring(fReader.IndexOf("=") + 1)
                    X = My.Forms.fclsMain.FirstWordComma(fReader)
                    fReader = My.Forms.fclsMain.CutFirstWordComma(fReader)
                    Y = My.Forms.fclsMain.FirstWordComma(fReader)
                    fReader = My.Forms.fclsMain.CutFirstWordComma(fReader)
                    Z = My.Forms.fclsMain.FirstWordComma(fReader)
                    fReader = My.Forms.fclsMain.CutFirstWordComma(fReader)
                    strAction = My.Forms.fclsMain.FirstWordComma(fReader)
                    fReader = My.Forms.fclsMain.CutFirstWordComma(fReader)
                    strTarget = My.Forms.fclsMain.FirstWordComma(fReader)
                    '
                Catch ex As Exception
                    X = "0.000000"
                    Y = "0.000000"
                    Z = "0.000000"
                    strAction = "-1"
                    strTarget = "Not set"
                End Try
            End If
            'enter the values in the Target table
            If IsNumeric(X) = True Then
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).FalconX = CSng(X)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).FalconX = CSng(X)
                End If
            Else
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).FalconX = CSng(0.0)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).FalconX = CSng(0.0)
                End If
            End If
            '
            If IsNumeric(Y) = True Then
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).FalconY = CSng(Y)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).FalconY = CSng(Y)
                End If
            Else
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).FalconY = CSng(0.0)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).FalconY = CSng(0.0)
                End If
            End If
            If IsNumeric(Z) = True Then
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).FalconZ = CSng(Z)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).FalconZ = CSng(Z)
                End If
            Else
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).FalconZ = CSng(0.0)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).FalconZ = CSng(0.0)
                End If
            End If
            If IsNumeric(strAction) = True Then
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).Action = CInt(strAction)
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).Action = CInt(strAction)
                End If
            Else
                If blnCamp_TE = True Then
                    My.Forms.fclsMain.tblCampTgt(curLine).Action = 0
                Else
                    My.Forms.fclsMain.tblMissionTgt(curLine).Action = 0
                End If
            End If
            ' The target text is stored as parsed, with no check on its content.
            If blnCamp_TE = True Then
                My.Forms.fclsMain.tblCampTgt(curLine).Target = strTarget
            Else
                My.Forms.fclsMain.tblMissionTgt(curLine).Target = strTarget
            End If
        Next curLine
    End Sub
#End Region

End Class
