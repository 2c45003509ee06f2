Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

    Dim L As New DorveTo.CampLib()
    ''' <summary>
    ''' Visual Basic bounds are inclusive, so this holds indexes 0-9 by 0-200, 10 x 201 = 2010
    ''' values.
    ''' </summary>
    Private arrLoadout(9, 200) As Integer ' Integer Array To Store Loadout Information
    Private PlaneDrag As Integer = 1
    ''' <summary>
    ''' Inclusive bounds again: indexes 0-9 by 0-64, 10 x 65 = 650 values.
    ''' </summary>
    Private Tally(9, 64) As Integer             ' Integer Array To Store Tally Information

    ''' <summary>
    ''' Read once in Load to check the matching seat button; set it before the form is shown.
    ''' </summary>
    Public Property PilotSeat() As Integer
        Get
            Return m_PilotSeat
        End Get
        Set(ByVal value As Integer)
            m_PilotSeat = value
        End Set
    End Property

    Public Property DoClose() As Boolean
        Get
            Return m_Close
        End Get
        Set(ByVal value As Boolean)
            m_Close = value
        End Set
    End Property

    Public Property Version() As Boolean
        Get
            Return m_Version
        End Get
        Set(ByVal value As Boolean)
            m_Version = value
        End Set
    End Property

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Doublebuffered Performance's sake
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(System.Windows.Forms.ControlStyles.DoubleBuffer, True)

        ' Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.
    End Sub

    Private Sub fclsLoadout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Fills With All Weapons For That Plane
        If cboType.Items.Count > 4 Then
            cboType.SelectedIndex = 4
        Else
            cboType.SelectedIndex = 1
        End If

        ' Seat values 1 to 4 map to lead, wingman, element lead and element wingman; any other
        ' value, including the default 0, falls back to lead.
        If m_PilotSeat = 1 Then
            rbnLead.Checked = True
        ElseIf m_PilotSeat = 2 Then
            rbnWingman.Checked = True
        ElseIf m_PilotSeat = 3 Then
            rbnElemLead.Checked = True
        ElseIf m_PilotSeat = 4 Then
            rbnElemWingman.Checked = True
        Else
            rbnLead.Checked = True
        End If
        SetSeat()

        btnOK.Select()

        'ADDED >>> Close form if flight is not F16 <<<
        If fclsMain.blnMissionLoaded AndAlso fclsMain.cntDataCard.IsF16(fclsMain.GetFlightVehId(fclsMain.SelFlightNr)) = False Then
            Me.Close()
            ' Exit Sub keeps the scroll reset and the DoClose handling from running on a form that
            ' is already closing.
            Exit Sub
        End If

        ' Setting FirstDisplayedScrollingRowIndex throws when the grid has no row that can be
        ' shown, so the error is swallowed to let Load finish on an empty grid.
        Try
            dgvLoadOut.FirstDisplayedScrollingRowIndex = 0
        Catch ex As Exception
        End Try

        ' DoClose is only read here, at the end of Load, so the caller must set it before the form
        ' is shown.
        If m_Close = True Then
            CloseForm()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every category change, including the programmatic selection made in Load, and
    ''' rebuilds the grid each time.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        ' Fills With All Weapons For That Plane

        FillDataGridView()

        ' The property reads -1 when no row is displayed; the guard avoids setting 0 on an empty
        ' grid, which would throw.
        If dgvLoadOut.FirstDisplayedScrollingRowIndex > -1 Then
            dgvLoadOut.FirstDisplayedScrollingRowIndex = 0
        End If

    End Sub

End Class
