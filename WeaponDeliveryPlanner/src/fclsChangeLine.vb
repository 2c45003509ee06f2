''' <summary>
''' Lets the user choose up to four lines from the areas of the current theatre, then writes the
''' choices back to shared state on fclsMain. On load, tanker tracks are first appended to
''' fclsMain.AreaTable. Four combo boxes are then filled from that table, and each box is preset to
''' the area that fclsMain.cntDTC.FindArea reports for its slot. Apply maps each box's text back to
''' an AreaTable row index, or to -1 for a random line, and then closes the dialog with OK.
''' </summary>
Public Class fclsChangeLine
    ''' <summary>
    ''' Supplies FixName, which both list filling and matching use to turn stored area names into
    ''' display text.
    ''' </summary>
    Dim L As New DorveTo.CampLib
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        MyBase.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        'This is attempting to kill the flicker during update pic
        MyBase.SetStyle(ControlStyles.DoubleBuffer, True)

    End Sub
    Private Sub fclsChangeLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' FillTanker must run first so that the tanker tracks it adds to AreaTable are already
        ' there when FillArea builds the lists.
        FillTanker()
        FillArea()

        Dim line1 As String = fclsMain.cntDTC.FindArea(1)
        Dim line2 As String = fclsMain.cntDTC.FindArea(2)
        Dim line3 As String = fclsMain.cntDTC.FindArea(3)
        Dim line4 As String = fclsMain.cntDTC.FindArea(4)

        ' If setting the text throws, the box falls back to index 0. Because the lists are sorted
        ' by then, that is the alphabetically first entry, not necessarily No Line.
        Try
            Me.cboArea1.SelectedText = line1
        Catch ex As Exception
            Me.cboArea1.SelectedIndex = 0
        End Try

        Try
            Me.cboArea2.SelectedText = line2
        Catch ex As Exception
            Me.cboArea2.SelectedIndex = 0
        End Try

        Try
            Me.cboArea3.SelectedText = line3
        Catch ex As Exception
            Me.cboArea3.SelectedIndex = 0
        End Try


        Try
            Me.cboArea4.SelectedText = line4
        Catch ex As Exception
            Me.cboArea4.SelectedIndex = 0
        End Try


    End Sub
    ''' <summary>
    ''' Puts the two fixed choices into all four boxes, then every area of the current theatre.
    ''' Names pass through FixName, and any that come out as None or No Line are skipped, so the
    ''' fixed No Line entry is not duplicated.
    ''' </summary>
    Private Sub FillArea()
        Dim id As Integer
        Dim areaName As String

        Try
            Me.cboArea1.Items.Clear()
            Me.cboArea1.Items.Add("No Line")
            Me.cboArea1.Items.Add("Random Line")
            Me.cboArea2.Items.Add("No Line")
            Me.cboArea2.Items.Add("Random Line")
            Me.cboArea3.Items.Add("No Line")
            Me.cboArea3.Items.Add("Random Line")
            Me.cboArea4.Items.Add("No Line")
            Me.cboArea4.Items.Add("Random Line")
            For i = 0 To fclsMain.numAreas - 1

                Me.Cursor = Cursors.WaitCursor

                id = fclsMain.AreaTable(i).TheaterId

                ' First dig out their name and Match its id
                If id = fclsMain.intTheaterID Then
                    areaName = L.FixName(fclsMain.AreaTable(i).name)

                    If areaName = "None" Then GoTo nxtArea
                    If areaName = "No Line" Then GoTo nxtArea
                    Try
                        Me.cboArea1.Items.Add(areaName)
                        Me.cboArea2.Items.Add(areaName)
                        Me.cboArea3.Items.Add(areaName)
                        Me.cboArea4.Items.Add(areaName)
                    Catch ex As Exception

                    End Try
                End If
nxtArea:
            Next i

            ' Sorting is turned on only after filling, so the fixed No Line and Random Line
            ' entries end up mixed alphabetically among the area names.
            cboArea1.Sorted = True
            cboArea2.Sorted = True
            cboArea3.Sorted = True
            cboArea4.Sorted = True

        Catch ex As Exception
            MessageBox.Show("An error has occurred! (Area) Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' This sits outside the Try, so the wait cursor set inside the loop is reset even when
        ' filling fails.
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Appends each tanker track to AreaTable as an area of the current theatre, so it can be
    ''' chosen like any other line. The shared TankerAdded flag makes this happen only once, however
    ''' often the form is opened.
    ''' </summary>
    Private Sub FillTanker()
        If fclsMain.TankerAdded = True Then Exit Sub
        'Add Tanker Tracks To Area List
        If fclsMain.TankerNR > 0 Then
            For i = 0 To fclsMain.TankerNR - 1
                ' The array is grown before each write. With numAreas 10 and TankerNR 3, the
                ' tracks land in rows 10, 11 and 12, and numAreas ends at 13. The loops in this
                ' form stop at numAreas, so any later rows the ReDim allocates are not visited.
                ReDim Preserve fclsMain.AreaTable(fclsMain.numAreas + fclsMain.TankerNR - 1)

                fclsMain.AreaTable(fclsMain.numAreas).name = fclsMain.tblTankerTrack(i).Name
                fclsMain.AreaTable(fclsMain.numAreas).TheaterId = fclsMain.intTheaterID
                ' Each area X is taken from the track's Falcon Y, and each area Y from its Falcon
                ' X, so the axes are swapped between the two tables.
                fclsMain.AreaTable(fclsMain.numAreas).Point1_X = fclsMain.tblTankerTrack(i).FalconY_1
                fclsMain.AreaTable(fclsMain.numAreas).Point1_Y = fclsMain.tblTankerTrack(i).FalconX_1
                fclsMain.AreaTable(fclsMain.numAreas).Point2_X = fclsMain.tblTankerTrack(i).FalconY_2
                fclsMain.AreaTable(fclsMain.numAreas).Point2_Y = fclsMain.tblTankerTrack(i).FalconX_2
                fclsMain.AreaTable(fclsMain.numAreas).Point3_X = fclsMain.tblTankerTrack(i).FalconY_3
                fclsMain.AreaTable(fclsMain.numAreas).Point3_Y = fclsMain.tblTankerTrack(i).FalconX_3
                fclsMain.AreaTable(fclsMain.numAreas).Point4_X = fclsMain.tblTankerTrack(i).FalconY_4
                fclsMain.AreaTable(fclsMain.numAreas).Point4_Y = fclsMain.tblTankerTrack(i).FalconX_4
                ' Point 5 repeats point 1, which closes the four-point track into a loop.
                fclsMain.AreaTable(fclsMain.numAreas).Point5_X = fclsMain.tblTankerTrack(i).FalconY_1
                fclsMain.AreaTable(fclsMain.numAreas).Point5_Y = fclsMain.tblTankerTrack(i).FalconX_1

                fclsMain.numAreas += 1
            Next i
            fclsMain.TankerAdded = True
        End If
    End Sub

    Private Sub btnClearLine1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLine1.Click
        ' Selects the fixed No Line entry by value, so this works whatever position sorting gave
        ' it.
        Me.cboArea1.SelectedItem = "No Line"
    End Sub
    Private Sub btnClearLine2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLine2.Click
        Me.cboArea2.SelectedItem = "No Line"
    End Sub
    Private Sub btnClearLine3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLine3.Click
        Me.cboArea3.SelectedItem = "No Line"
    End Sub
    Private Sub btnClearLine4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLine4.Click
        Me.cboArea4.SelectedItem = "No Line"
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        SelectArea()
    End Sub

    ''' <summary>
    ''' For each box, Random Line stores -1 and any other text stores the first matching AreaTable
    ''' row. When nothing matches, that slot's row on fclsMain keeps its previous value.
    ''' </summary>
    Private Sub SelectArea()
        Dim Area1 As String = Me.cboArea1.Text
        Dim Area2 As String = Me.cboArea2.Text
        Dim Area3 As String = Me.cboArea3.Text
        Dim Area4 As String = Me.cboArea4.Text

        If Area1 = "Random Line" Then
            fclsMain.intAreaRow1 = -1
        Else
            For i = 0 To fclsMain.numAreas - 1
                ' Names go through FixName here just as they did when the lists were filled, so
                ' the texts can match. Only areas from the current theatre are matched, and the
                ' lowest matching row wins.
                If Area1 = L.FixName(fclsMain.AreaTable(i).name) AndAlso fclsMain.AreaTable(i).TheaterId = fclsMain.intTheaterID Then
                    fclsMain.intAreaRow1 = i
                    Exit For
                End If
            Next i
        End If
        If Area2 = "Random Line" Then
            fclsMain.intAreaRow2 = -1
        Else
            For i = 0 To fclsMain.numAreas - 1
                If Area2 = L.FixName(fclsMain.AreaTable(i).name) AndAlso fclsMain.AreaTable(i).TheaterId = fclsMain.intTheaterID Then
                    fclsMain.intAreaRow2 = i
                    Exit For
                End If
            Next i
        End If
        If Area3 = "Random Line" Then
            fclsMain.intAreaRow3 = -1
        Else
            For i = 0 To fclsMain.numAreas - 1
                If Area3 = L.FixName(fclsMain.AreaTable(i).name) AndAlso fclsMain.AreaTable(i).TheaterId = fclsMain.intTheaterID Then
                    fclsMain.intAreaRow3 = i
                    Exit For
                End If
            Next i
        End If
        If Area4 = "Random Line" Then
            fclsMain.intAreaRow4 = -1
        Else
            For i = 0 To fclsMain.numAreas - 1
                If Area4 = L.FixName(fclsMain.AreaTable(i).name) AndAlso fclsMain.AreaTable(i).TheaterId = fclsMain.intTheaterID Then
                    fclsMain.intAreaRow4 = i
                    Exit For
                End If
            Next i
        End If
        ' Setting DialogResult closes a form shown with ShowDialog and reports OK to the caller.
        Me.DialogResult = DialogResult.OK

    End Sub
End Class
