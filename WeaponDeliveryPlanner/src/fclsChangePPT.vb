''' <summary>
''' Edits one PPT entry held in fclsMain.cntDTC by choosing a named type from the shared
''' fclsMain.PPT array and entering north and east coordinates. On load, if the current name's code
''' is missing from that array, it offers to append a new entry and save the list to ppt.ini in the
''' campaign folder. The form then fills the combo box and labels. Selection changes keep dblRNG and
''' the range label current. Apply writes coordinates, name, code and dblRNG back to cntDTC, but
''' only after CheckCoords accepts the coordinates.
''' </summary>
Public Class fclsChangePPT

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Me.SetStyle(ControlStyles.DoubleBuffer, True)

    End Sub

    Private C As New clsPhyconst

    Private Sub fclsChangePPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim PTT_in_list As Boolean = False

        Dim strname As String = fclsMain.cntDTC.strPPT_Name

        Dim strcode As String = fclsMain.GetSAMCode(fclsMain.cntDTC.strPPT_Name)

        ' An empty or "---" code skips the lookup and the offer to create an entry, and goes
        ' straight to filling the form.
        If strcode = "" Or strcode = "---" Then
            GoTo X
        End If

        ' The loop does not stop at the first hit; it only raises the flag when any entry's Code
        ' matches.
        For n As Integer = 0 To fclsMain.PPT.Length - 1
            If fclsMain.PPT(n).Code = strcode Then PTT_in_list = True
        Next
        If PTT_in_list = False Then
            Dim dr As DialogResult

            dr = MessageBox.Show("PPT type not found, " & vbNewLine & _
                  "do you want to create a new PPT with " & vbNewLine & _
                    "Name: " & fclsMain.cntDTC.strPPT_Name & vbNewLine & _
                     "Code: " & fclsMain.cntDTC.strPPT_Code, "Question", MessageBoxButtons.YesNo)

            If dr = Windows.Forms.DialogResult.Yes Then
                ' Range is kept in feet, as the label code divides by NM_TO_FT, so the new entry
                ' gets a radius of 0.1 nm expressed in feet.
                Dim radius As Double = 0.1 * C.NM_TO_FT
                ' ReDim Preserve with the old Length as the new upper bound grows the array by
                ' one. For example, 5 entries become 6, and the new one sits at index 5.
                ReDim Preserve fclsMain.PPT(fclsMain.PPT.Length)
                fclsMain.PPT(fclsMain.PPT.Length - 1).Name = fclsMain.cntDTC.strPPT_Name
                fclsMain.PPT(fclsMain.PPT.Length - 1).Range = radius
                fclsMain.PPT(fclsMain.PPT.Length - 1).Code = fclsMain.cntDTC.strPPT_Code
                Call fclsMain.cntDTC.FillPPTdata()
                Dim Filename As String = fclsMain.campaigndir & "ppt.ini"
                Call fclsMain.cntDTC.SavePPT(Filename)
            End If

        End If

X:

        ' The list is rebuilt after any append, so a newly created entry is offered too.
        cboName.Items.Clear()

        For n As Integer = 0 To fclsMain.PPT.Length - 1
            cboName.Items.Add(fclsMain.PPT(n).Name)
        Next

        lblPPT.Text = "PPT: " & fclsMain.cntDTC.strPPTnr
        mxtPPT_N.Text = fclsMain.cntDTC.strPPT_N
        mxtPPT_E.Text = fclsMain.cntDTC.strPPT_E

        If fclsMain.cntDTC.strPPT_Name <> "" Then
            cboName.SelectedItem = fclsMain.cntDTC.strPPT_Name
        Else
            cboName.SelectedIndex = 0
        End If

        ' If the stored name is not among the items, SelectedItem stays Nothing and the first
        ' entry is used instead. This needs at least one PPT entry.
        If cboName.SelectedItem = Nothing Then
            cboName.SelectedIndex = 0
        End If


        ' The range is looked up in feet and shown in nautical miles to one decimal, so a 0.1 nm
        ' entry shows "0.1nm".
        dblRNG = fclsMain.GetSAMRng(cboName.SelectedItem)

        lblRNG.Text = Format((dblRNG) / C.NM_TO_FT, "#0.0") & "nm"

        lblCode.Text = fclsMain.GetSAMCode(cboName.SelectedItem)

    End Sub
    ''' <summary>
    ''' dblRNG carries the selected type's range in feet from the load and selection handlers to
    ''' Apply.
    ''' </summary>
    Dim dblRNG As Double
    Dim strPPT_Name


    ''' <summary>
    ''' Setting SelectedItem or SelectedIndex in code also raises this handler, so dblRNG is
    ''' refreshed then as well.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged

        dblRNG = fclsMain.GetSAMRng(cboName.SelectedItem)

        lblRNG.Text = Format((dblRNG) / C.NM_TO_FT, "#0.0") & "nm"


        strPPT_Name = cboName.SelectedItem

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' These reset texts parse to zero, which CheckCoords accepts as an empty coordinate.
        mxtPPT_N.Text = "00,00.000"
        mxtPPT_E.Text = "000,00.000"
        mxtPPT_elv.Text = "0000"
        cboName.SelectedIndex = 0

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        ' When validation fails, the dialog stays open with the offending field reset and focused.
        If CheckCoords() = False Then Exit Sub

        fclsMain.cntDTC.strPPT_N = mxtPPT_N.Text
        fclsMain.cntDTC.strPPT_E = mxtPPT_E.Text

        fclsMain.cntDTC.strPPT_Name = cboName.Text

        fclsMain.cntDTC.strPPT_Code = fclsMain.GetSAMCode(cboName.Text)

        ' The range is stored as text in feet with six decimals.
        fclsMain.cntDTC.strPPT_Rng = Format(dblRNG, "#0.000000")

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub


    Private Sub mxtPPT_N_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtPPT_N.GotFocus
        mxtPPT_N.SelectAll()
    End Sub

    Private Sub mxtPPT_N_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtPPT_N.Leave
        ' The result is ignored here. The point is the warning and reset that CheckCoords performs
        ' on bad input.
        CheckCoords()
    End Sub

    Private Sub mxtPPT_E_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtPPT_E.GotFocus
        mxtPPT_E.SelectAll()
    End Sub

    Private Sub mxtPPT_E_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtPPT_E.Leave
        CheckCoords()
    End Sub

    Private Sub mxtPPT_elv_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mxtPPT_elv.GotFocus
        mxtPPT_elv.SelectAll()
    End Sub

    Private Function CheckCoords() As Boolean
        Dim dblE As Double
        Dim dblN As Double
        Dim commapos As Integer
        Dim strdegN As String
        Dim strdeg2 As String
        Dim strS2 As String
        Dim dN As Integer
        Dim dE As Integer
        Dim [mE] As Double
        Dim mN As Double
        Dim strN As String = mxtPPT_N.Text
        Dim strE As String = mxtPPT_E.Text

        Try
            ' The text is split at the comma into degrees and minutes. Minutes of 60 or more roll
            ' over, so "35,75.000" becomes "36,15.000". Any parse error, such as a missing comma,
            ' is swallowed and leaves the value at 0.
            commapos = InStr(strN, ",")
            strdegN = Mid(strN, 1, commapos - 1)
            dN = strdegN
            strS2 = Mid(strN, commapos + 1, Len(strN))
            mN = strS2
            If mN >= 60 Then
                mN = mN - 60
                dN = dN + 1
                strN = Format(dN, "00") & "," & Format(mN, "00.000")
                mxtPPT_N.Text = strN
                dblN = strN
            Else
                dblN = mxtPPT_N.Text
            End If

        Catch
        End Try
        Try
            commapos = InStr(strE, ",")
            strdeg2 = Mid(strE, 1, commapos - 1)
            dE = strdeg2
            strS2 = Mid(strE, commapos + 1, Len(strE))
            [mE] = strS2
            If [mE] >= 60 Then
                [mE] = [mE] - 60
                dE = dE + 1
                strE = Format(dE, "000") & "," & Format([mE], "00.000")
                mxtPPT_E.Text = strE
                dblE = strE
            Else
                dblE = mxtPPT_E.Text
            End If
        Catch
        End Try

        ' Zero means no coordinate and always passes. Otherwise only the lower bound against the
        ' theater origin is checked.
        If dblN = 0 Then

        ElseIf dblN < fclsMain.FALCON_ORIGIN_LAT Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 00,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtPPT_N.Text = "00,00.000"
            mxtPPT_N.Focus()
            Return False
        End If

        ' The east value follows the same rule against FALCON_ORIGIN_LONG, with a three-digit
        ' degree reset.
        If dblE = 0 Then

        ElseIf dblE < fclsMain.FALCON_ORIGIN_LONG Then
            MessageBox.Show("Coordinate was not inside the theater. Try again or use 000,00.000 to reset the coordinate", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            mxtPPT_E.Text = "000,00.000"
            mxtPPT_E.Focus()
            Return False
        End If

        Return True

    End Function
End Class
