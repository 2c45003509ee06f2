' Loads eight munition tables from Munition.mdb in the Database folder under the program's
' directory. It lets the user browse them by side (NATO or OPFOR) and by type (LowDrag, HighDrag,
' Cluster, Guided). The Load handler fills every table once, sets default combo selections and
' starts on NATO LowDrag. Side and type panels update blnNATO/blnOPFOR and the four type flags,
' then call the matching Load_* routine, which refills lstName from one table using m_rowPosition
' as a cursor. Picking a name or changing any combo ends in Programflow, which runs GetTas,
' GetBallisticData and MRA in that order.
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb
Imports System.Globalization

Partial Public Class cntMunition
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' All three paths come from the program's folder when the control is constructed, so the file
    ''' must be at &lt;program folder&gt;\Database\Munition.mdb.
    ''' </summary>
    Dim ProgramPath As String = My.Application.Info.DirectoryPath
    Dim DatabasePath As String = ProgramPath & "\Database\"
    Dim fName As String = DatabasePath & "Munition.mdb"
    ''' <summary>
    ''' There is one table per side and type. Each is filled once in cntMunition_Load and afterwards
    ''' only read by its matching Load_* routine.
    ''' </summary>
    Dim m_dtNATOLowDrag As New DataTable
    Dim m_dtNATOHighDrag As New DataTable
    Dim m_dtNATOCluster As New DataTable
    Dim m_dtNATOGuided As New DataTable
    Dim m_dtOPFORLowDrag As New DataTable
    Dim m_dtOPFORHighDrag As New DataTable
    Dim m_dtOPFORCluster As New DataTable
    Dim m_dtOPFORGuided As New DataTable
    ''' <summary>
    ''' This is the loop cursor inside each Load_* routine and the selected row afterwards. Callers
    ''' reset it to 0 before loading, because the loop starts from its current value.
    ''' </summary>
    Dim m_rowPosition As Integer = 0
    ''' <summary>
    ''' Set to True after a left click and False after a right click on a type panel, and Type reads
    ''' it to step down or up. Other buttons leave it unchanged, so the previous direction repeats.
    ''' </summary>
    Dim blnMouseClick As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' Together these two styles paint with double buffering, which reduces flicker when panels
        ' are shown and hidden.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

#Region "Munition List Handling"

    Private Sub cntMunition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If fclsMain.blnDebug Then
            MessageBox.Show("Start Munition")
        End If

        'So das "." als Dezimaltrennzeichen erkannt wird, das "." ist noch von der override Einstellung.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' The CultureInfo(name) constructor takes user overrides of en-US into account, so the
        ' separator is forced to "." explicitly. Both settings hold for this thread from here on.
        Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."

        ' Advances the splash bar by 10 but caps it at Maximum-10, leaving room for the second +10
        ' at the end. For example, with Maximum 100 and Value 95 it becomes 90 here and 100 later,
        ' so the Value setter never receives more than Maximum.
        Dim intProgress As Integer = fclsStartPicture.pgbProgress.Value + 10
        If intProgress > fclsStartPicture.pgbProgress.Maximum - 10 Then intProgress = fclsStartPicture.pgbProgress.Maximum - 10
        fclsStartPicture.pgbProgress.Value = intProgress

        ' When the file is missing, only this message appears. The fills are skipped, but the
        ' combo defaults and the NATO/LowDrag start below still run against the empty tables.
        If Not File.Exists(fName) Then
            MessageBox.Show("Munition Database is missing!", "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Jet 4.0 is the OLE DB provider used for the .mdb file, and the connection string is
            ' set before any of the fills below.
            dcMunition.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fName

            ' Clearing first means a repeated load replaces rows instead of adding them to those
            ' already present.
            m_dtNATOLowDrag.Clear()
            m_dtNATOHighDrag.Clear()
            m_dtNATOCluster.Clear()
            m_dtNATOGuided.Clear()
            m_dtOPFORLowDrag.Clear()
            m_dtOPFORHighDrag.Clear()
            m_dtOPFORCluster.Clear()
            m_dtOPFORGuided.Clear()

            ' Each table has its own Try, so the message names the failing table. Any failure
            ' exits the whole handler: later tables stay empty, the combos get no defaults, and
            ' the NATO/LowDrag start and the closing progress step are skipped. The order is NATO
            ' LowDrag, HighDrag, Cluster and Guided, then the same four for OPFOR.
            Try
                Me.daNATOLowDrag.Fill(m_dtNATOLowDrag)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO LowDrag Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daNATOHighDrag.Fill(m_dtNATOHighDrag)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO HighDrag Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daNATOCluster.Fill(m_dtNATOCluster)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO Cluster Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daNATOGuided.Fill(m_dtNATOGuided)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO Guided Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daOPFORLowDrag.Fill(m_dtOPFORLowDrag)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR LowDrag Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daOPFORHighDrag.Fill(m_dtOPFORHighDrag)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR HighDrag Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daOPFORCluster.Fill(m_dtOPFORCluster)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR Cluster Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Me.daOPFORGuided.Fill(m_dtOPFORGuided)
            Catch ex As Exception
                MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR Guided Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

        ' Each assignment raises that combo's SelectedIndexChanged handler when the index changes,
        ' so Programflow can run once per combo here, before NATO and LowDrag are chosen below.
        cboDA.SelectedIndex = 0
        'CAS
        cboSpeed.SelectedIndex = 4
        'RH
        cboRH.SelectedIndex = 9

        cboGs.SelectedIndex = 0

        ' NATO must come first because it sets blnNATO, which makes LowDrag's branch load the NATO
        ' LowDrag table. NATO itself reloads the list only if a type flag is already set.
        NATO()
        LowDrag()

        ' This step has no cap of its own; the cap applied earlier keeps the result within
        ' Maximum.
        fclsStartPicture.pgbProgress.Value = (fclsStartPicture.pgbProgress.Value + 10)

        If fclsMain.blnDebug Then
            MessageBox.Show("Done Munition")
        End If
    End Sub


    ''' <summary>
    ''' Every combo change and every list selection funnels into this routine, and the three steps
    ''' run in this fixed order each time.
    ''' </summary>
    Private Sub Programflow()
        Call GetTas()
        Call GetBallisticData()
        Call MRA()
    End Sub

    'DA
    Private Sub cboDA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDA.SelectedIndexChanged
        ' Both the degree value and the radian value are stored before Programflow runs.
        intDiveAngleDeg = CInt(cboDA.SelectedItem)
        ' For example, 30 degrees gives 30·π/180 ≈ 0.5236 radians.
        dblDiveAngleRad = (Math.PI / 180) * intDiveAngleDeg
        Call Programflow()
    End Sub

    Private Sub cboSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSpeed.SelectedIndexChanged
        ' Like cboRH below, this stores the whole-number value first and then recomputes.
        intCAS = CInt(cboSpeed.SelectedItem)
        Call Programflow()
    End Sub

    Private Sub cboRH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRH.SelectedIndexChanged
        intRH = CInt(cboRH.SelectedItem)
        Call Programflow()
    End Sub

    ' The G's box starts disabled and no calculation reads its value yet; like the other boxes, a change recomputes.
    Private Sub cboGs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGs.SelectedIndexChanged
        Call Programflow()
    End Sub

    ''' <summary>
    ''' bei klick wird zwischen OPFOR und NATO gewechselt
    ''' </summary>
    Private Sub pnlLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlLeft.Click
        ' Each switch swaps panel visibility: OPFOR hides pnlLeft and shows pnlRight, and NATO
        ' does the reverse. As a result, only the panel leading to the other side can be clicked.
        Call OPFOR()
    End Sub
    Private Sub pnlRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlRight.Click
        Call NATO()
    End Sub

    ''' <summary>
    ''' bei kick wird zwischen LD, HD, Cluster und Guided gewechselt
    ''' wenn 2. fall, wird geprueft ob LMB oder RMB geclickt wurde. LMB= 1 aufwärts, RMB=1 abwärts
    ''' </summary>
    Private Sub pnlTypeLeft_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeLeft.MouseClick
        ' Only one of the four type panels is visible, so the panel clicked identifies the current
        ' type. The handler records the type and the button direction, and Type performs the step.
        strType = "LowDrag"
        Select Case e.Button
            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False
        End Select
        Call Type()
    End Sub
    Private Sub pnlTypeLeftUp_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeLeftUp.MouseClick
        strType = "HighDrag"
        Select Case e.Button
            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False
        End Select
        Call Type()
    End Sub
    Private Sub pnlTypeRightUp_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeRightUp.MouseClick
        strType = "Cluster"
        Select Case e.Button
            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False
        End Select
        Call Type()
    End Sub
    Private Sub pnlTypeRight_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeRight.MouseClick
        strType = "Guided"
        Select Case e.Button
            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False
        End Select
        Call Type()
    End Sub

    Private Sub lstName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstName.SelectedIndexChanged
        ' Keeps m_rowPosition on the chosen row before Fill_Labels and Programflow run. This
        ' handler also fires when a Load_* routine selects row 0.
        m_rowPosition = lstName.SelectedIndex
        Call Fill_Labels()
        Call Programflow()
    End Sub

    ''' <summary>
    ''' haendelt das OPFOR 
    ''' </summary>
    Private Sub OPFOR()
        pnlRight.Visible = True
        pnlLeft.Visible = False
        blnOPFOR = True
        blnNATO = False
        ' Only OPFOR enables the two translation labels; NATO disables them again.
        lblTranslation.Enabled = True
        lblTranslation2.Enabled = True

        ' Resets the cursor for the Load_* loop. If no type flag is set yet, only the flags and
        ' panels change and the list stays as it was.
        m_rowPosition = 0
        If blnLowDrag Then
            Call Load_OPFOR_LowDrag()
        ElseIf blnHighDrag Then
            Call Load_OPFOR_HighDrag()
        ElseIf blnCluster Then
            Call Load_OPFOR_Cluster()
        ElseIf blnGuided Then
            Call Load_OPFOR_Guided()
        End If
    End Sub

    ''' <summary>
    ''' haendelt das NATO
    ''' </summary>
    Private Sub NATO()
        pnlLeft.Visible = True
        pnlRight.Visible = False
        blnNATO = True
        blnOPFOR = False
        lblTranslation.Enabled = False
        lblTranslation2.Enabled = False

        ' As in OPFOR, the list follows whichever type flag is set, and nothing is reloaded if
        ' none is.
        m_rowPosition = 0
        If blnLowDrag Then
            Call Load_NATO_LowDrag()
        ElseIf blnHighDrag Then
            Call Load_NATO_HighDrag()
        ElseIf blnCluster Then
            Call Load_NATO_Cluster()
        ElseIf blnGuided Then
            Call Load_NATO_Guided()
        End If
    End Sub

    ''' <summary>
    ''' entscheidet welcher Typ angezeigt werden soll (LowDrag, HighDrag, Cluster, Guided)
    ''' </summary>
    Private Sub Type()
        ' Steps along LowDrag, HighDrag, Cluster, Guided: a left click moves one step toward
        ' LowDrag and a right click one step toward Guided. For example, a right click on the
        ' visible Cluster panel calls Guided. A left click on LowDrag or a right click on Guided
        ' changes nothing, because these are the ends of the chain.
        Select Case strType
            Case "LowDrag"
                If blnMouseClick = True Then
                    Exit Select
                ElseIf blnMouseClick = False Then
                    Call HighDrag()
                End If
            Case "HighDrag"
                If blnMouseClick = True Then
                    Call LowDrag()
                ElseIf blnMouseClick = False Then
                    Call Cluster()
                End If
            Case "Cluster"
                If blnMouseClick = True Then
                    Call HighDrag()
                ElseIf blnMouseClick = False Then
                    Call Guided()
                End If
            Case "Guided"
                If blnMouseClick = True Then
                    Call Cluster()
                ElseIf blnMouseClick = False Then
                End If
        End Select
    End Sub

    ''' <summary>
    ''' haendelt die anzeige des Munitionstyps bei LowDrag
    ''' </summary>
    Private Sub LowDrag()
        ' Exactly one type panel is shown and exactly one type flag is set, and blnOther is always
        ' cleared. The four type routines differ only in which panel and flag they set and in
        ' lblContainer.
        pnlTypeLeft.Visible = True
        pnlTypeLeftUp.Visible = False
        pnlTypeRightUp.Visible = False
        pnlTypeRight.Visible = False
        blnLowDrag = True
        blnHighDrag = False
        blnCluster = False
        blnGuided = False
        blnOther = False

        m_rowPosition = 0

        lblContainer.Enabled = False
        ' The side flag chooses the table. If neither side flag is set, the list is not reloaded.
        If blnNATO = True Then
            Call Load_NATO_LowDrag()
        ElseIf blnOPFOR = True Then
            Call Load_OPFOR_LowDrag()
        End If
    End Sub

    ''' <summary>
    ''' haendelt die anzeige des Munitionstyps bei HighDrag
    ''' </summary>
    Private Sub HighDrag()
        pnlTypeLeft.Visible = False
        pnlTypeLeftUp.Visible = True
        pnlTypeRightUp.Visible = False
        pnlTypeRight.Visible = False
        blnLowDrag = False
        blnHighDrag = True
        blnCluster = False
        blnGuided = False
        blnOther = False

        m_rowPosition = 0

        lblContainer.Enabled = False
        If blnNATO = True Then
            Call Load_NATO_HighDrag()
        ElseIf blnOPFOR = True Then
            Call Load_OPFOR_HighDrag()
        End If
    End Sub

    ''' <summary>
    ''' haendelt die anzeige des Munitionstyps bei Cluster
    ''' </summary>
    Private Sub Cluster()
        pnlTypeLeft.Visible = False
        pnlTypeLeftUp.Visible = False
        pnlTypeRightUp.Visible = True
        pnlTypeRight.Visible = False
        blnLowDrag = False
        blnHighDrag = False
        blnCluster = True
        blnGuided = False
        blnOther = False

        m_rowPosition = 0

        ' Cluster is the only type that enables lblContainer.
        lblContainer.Enabled = True
        If blnNATO = True Then
            Call Load_NATO_Cluster()
        ElseIf blnOPFOR = True Then
            Call Load_OPFOR_Cluster()
        End If
    End Sub

    ''' <summary>
    ''' haendelt die anzeige des Munitionstyps bei Guided
    ''' </summary>
    Private Sub Guided()
        pnlTypeLeft.Visible = False
        pnlTypeLeftUp.Visible = False
        pnlTypeRightUp.Visible = False
        pnlTypeRight.Visible = True
        blnLowDrag = False
        blnHighDrag = False
        blnCluster = False
        blnGuided = True
        blnOther = False

        m_rowPosition = 0

        lblContainer.Enabled = False
        If blnNATO = True Then
            Call Load_NATO_Guided()
        ElseIf blnOPFOR = True Then
            Call Load_OPFOR_Guided()
        End If
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype LowDrag
    ''' </summary>
    Private Sub Load_NATO_LowDrag()
        Try
            lstName.Items.Clear()
            ' All eight Load_* routines follow this pattern: copy the Name column from row
            ' m_rowPosition to the last row, then select the first entry. With 3 rows, the loop
            ' adds rows 0, 1 and 2 and leaves m_rowPosition at 3.
            While m_rowPosition <> m_dtNATOLowDrag.Rows.Count
                ' A DBNull name becomes an empty string through ToString, so it appears as a blank
                ' entry.
                lstName.Items.Add(m_dtNATOLowDrag.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            ' Selecting row 0 raises lstName_SelectedIndexChanged, which fills the labels and
            ' recomputes for that row. With an empty table this assignment throws, and the catch
            ' shows the Database message instead.
            lstName.SelectedIndex = 0
            ' Brings m_rowPosition back from the row count to the selected row.
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype HighwDrag
    ''' </summary>
    Private Sub Load_NATO_HighDrag()
        Try
            lstName.Items.Clear()
            ' Uses the same loop as Load_NATO_LowDrag, over the NATO HighDrag table.
            While m_rowPosition <> m_dtNATOHighDrag.Rows.Count
                lstName.Items.Add(m_dtNATOHighDrag.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype Cluster
    ''' </summary>
    Private Sub Load_NATO_Cluster()
        Try
            lstName.Items.Clear()
            ' Uses the same loop over the NATO Cluster table.
            While m_rowPosition <> m_dtNATOCluster.Rows.Count
                lstName.Items.Add(m_dtNATOCluster.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype Guided
    ''' </summary>
    Private Sub Load_NATO_Guided()
        Try
            lstName.Items.Clear()
            ' Uses the same loop over the NATO Guided table.
            While m_rowPosition <> m_dtNATOGuided.Rows.Count
                lstName.Items.Add(m_dtNATOGuided.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype LowDrag
    ''' </summary>
    Private Sub Load_OPFOR_LowDrag()
        Try
            lstName.Items.Clear()
            ' Uses the same loop over the OPFOR LowDrag table, so NATO and OPFOR entries never mix
            ' in the list.
            While m_rowPosition <> m_dtOPFORLowDrag.Rows.Count
                lstName.Items.Add(m_dtOPFORLowDrag.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype HighDrag
    ''' </summary>
    Private Sub Load_OPFOR_HighDrag()
        Try
            lstName.Items.Clear()
            ' Uses the same loop over the OPFOR HighDrag table.
            While m_rowPosition <> m_dtOPFORHighDrag.Rows.Count
                lstName.Items.Add(m_dtOPFORHighDrag.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype Cluster
    ''' </summary>
    Private Sub Load_OPFOR_Cluster()
        Try
            lstName.Items.Clear()
            ' Uses the same loop over the OPFOR Cluster table.
            While m_rowPosition <> m_dtOPFORCluster.Rows.Count
                lstName.Items.Add(m_dtOPFORCluster.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Beladen der Namensliste bei Munitionstype Guided
    ''' </summary>
    Private Sub Load_OPFOR_Guided()
        Try
            lstName.Items.Clear()
            ' Uses the same loop over the OPFOR Guided table, starting from the m_rowPosition the
            ' caller reset to 0.
            While m_rowPosition <> m_dtOPFORGuided.Rows.Count
                lstName.Items.Add(m_dtOPFORGuided.Rows(m_rowPosition).Item("Name").ToString)
                m_rowPosition = (m_rowPosition + 1)
            End While
            ' As in every Load_* routine, an empty table makes this assignment throw, and the
            ' error is caught below.
            lstName.SelectedIndex = 0
            m_rowPosition = lstName.SelectedIndex
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region


End Class
