' Keeps the campaign MFD page assignments in fclsMain.CampMFD in step with a grid of combo boxes,
' with one SelectedIndexChanged handler per box. Each handler converts the chosen item to a
' numeric code with MfdToInteger and stores it as a Byte in the matching A_A or NAV element. It
' then resets to index 0 any other box of the same group that shows the same list position, so the
' new non-zero choice is left in only that box. Resetting a box raises that box's own handler,
' which writes its field and sweeps for index 0. Every handler ends by clearing blnCallsignSaved
' and calling Check_Saved_Status.
Imports DorveTo
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "Events Campaign..."
    ''' <summary>
    ''' Centre box of the second AA page. It writes A_A(1) because the array is zero-based: box
    ''' number 2 maps to element 1, 3 to 2 and 4 to 3.
    ''' </summary>
    Private Sub cboAA2_Center_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA2_Center.SelectedIndexChanged
        ' MfdToInteger turns the displayed item text into its code. CType then narrows that code
        ' to Byte, so it must fit in 0–255; under the default overflow checking, a larger value
        ' raises an OverflowException before any sweep runs.
        fclsMain.CampMFD.A_A(1).Center = CType(MfdToInteger(CStr(cboAA2_Center.SelectedItem)), Byte)
        ' The sweep compares list positions, not stored codes, so it relies on every AA box
        ' holding the same items in the same order. Index 0 is the shared reset entry. When this
        ' box is itself at 0, other boxes at 0 are "reset" to 0, which leaves their index
        ' unchanged and raises no further events.
        If cboAA2_Left.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        ' The sweep crosses pages: a choice made here is also cleared from the AA1, AA3 and AA4
        ' boxes, not only from the other two slots of page 2. Example: picking index 3 here while
        ' cboAA4_Left holds 3 sets cboAA4_Left to 0. That raises cboAA4_Left's handler, which
        ' stores item 0's code in A_A(3).Left and sweeps for index 0, changing nothing, before
        ' control returns here.
        If cboAA1_Left.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA3_Left.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA3_Right.SelectedIndex = 0
        If cboAA4_Left.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA2_Center.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        ' Cleared after the sweep, so edits made by cascaded handlers are covered as well. Any
        ' code that assigns SelectedIndex on these boxes, not only a user click, reaches this line
        ' and marks the data as unsaved.
        blnCallsignSaved = False

        ' Runs last, after the flag is false, so the status check sees the change just made.
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right box of page 2, stored in A_A(1).Right. It follows the same write-then-sweep pattern
    ''' and leaves out only itself from the comparisons.
    ''' </summary>
    Private Sub cboAA2_Right_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA2_Right.SelectedIndexChanged
        fclsMain.CampMFD.A_A(1).Right = CType(MfdToInteger(CStr(cboAA2_Right.SelectedItem)), Byte)
        ' The siblings on the same page are checked first, but the order does not change the
        ' result. Each reset targets only a box whose index equals this one's, and this box's own
        ' index stays fixed for the whole sweep.
        If cboAA2_Left.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA3_Left.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA3_Right.SelectedIndex = 0
        If cboAA4_Left.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA2_Right.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        ' The flag is cleared even when the sweep reset nothing, because the stored A_A(1).Right
        ' value itself has changed.
        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Left box of page 3, stored in A_A(2).Left.
    ''' </summary>
    Private Sub cboAA3_Left_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA3_Left.SelectedIndexChanged
        fclsMain.CampMFD.A_A(2).Left = CType(MfdToInteger(CStr(cboAA3_Left.SelectedItem)), Byte)
        ' Eleven comparisons are made: the other two slots of page 3 and all three slots of pages
        ' 1, 2 and 4, the complete set of AA boxes other than this one.
        If cboAA3_Center.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA3_Right.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA2_Left.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        If cboAA4_Left.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA3_Left.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        ' Because SelectedIndexChanged only fires when the index actually moves, choosing the
        ' entry a box already holds does not reach this line.
        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Centre box of page 3, stored in A_A(2).Center. The model field is written before any cascade
    ''' starts. A cascaded handler only writes the field of its own box, so this value cannot be
    ''' overwritten during the sweep.
    ''' </summary>
    Private Sub cboAA3_Center_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA3_Center.SelectedIndexChanged
        fclsMain.CampMFD.A_A(2).Center = CType(MfdToInteger(CStr(cboAA3_Center.SelectedItem)), Byte)
        ' If the user picks the entry that cboAA3_Left already shows, that box drops to index 0.
        ' A_A(2).Left then takes item 0's code through cboAA3_Left's own handler, not through this
        ' one.
        If cboAA3_Left.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA3_Right.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA2_Left.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        If cboAA4_Left.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA3_Center.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right box of page 3, stored in A_A(2).Right.
    ''' </summary>
    Private Sub cboAA3_Right_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA3_Right.SelectedIndexChanged
        fclsMain.CampMFD.A_A(2).Right = CType(MfdToInteger(CStr(cboAA3_Right.SelectedItem)), Byte)
        ' The comparisons are against this box's live SelectedIndex, which is re-read for each
        ' line. Since nothing in the sweep moves this box, all eleven tests use the same value.
        If cboAA3_Left.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA2_Left.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        If cboAA4_Left.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA3_Right.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        ' This runs only after every cascaded handler has returned, because each reset above runs
        ' its handler synchronously inside the assignment.
        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Left box of page 4, stored in A_A(3).Left, the highest A_A element written by these
    ''' handlers.
    ''' </summary>
    Private Sub cboAA4_Left_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA4_Left.SelectedIndexChanged
        fclsMain.CampMFD.A_A(3).Left = CType(MfdToInteger(CStr(cboAA4_Left.SelectedItem)), Byte)
        ' A cascade goes at most one level deep. A reset box sweeps for index 0, and any box it
        ' then matches is already at 0, so assigning 0 raises no further event.
        If cboAA4_Center.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA4_Right.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA2_Left.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        If cboAA3_Left.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA4_Left.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Centre box of page 4, stored in A_A(3).Center. It applies the same eleven-box sweep as the
    ''' other AA handlers.
    ''' </summary>
    Private Sub cboAA4_Center_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA4_Center.SelectedIndexChanged
        fclsMain.CampMFD.A_A(3).Center = CType(MfdToInteger(CStr(cboAA4_Center.SelectedItem)), Byte)
        If cboAA4_Left.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA4_Right.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA2_Left.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        If cboAA3_Left.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA4_Center.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right box of page 4, stored in A_A(3).Right.
    ''' </summary>
    Private Sub cboAA4_Right_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAA4_Right.SelectedIndexChanged
        fclsMain.CampMFD.A_A(3).Right = CType(MfdToInteger(CStr(cboAA4_Right.SelectedItem)), Byte)
        ' Example: cboAA4_Left at 5 and this box set to 5. The first test matches, cboAA4_Left
        ' becomes 0, and its handler writes item 0's code into A_A(3).Left. The remaining ten
        ' tests find no other box at 5.
        If cboAA4_Left.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA1_Left.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA1_Right.SelectedIndex = 0
        If cboAA2_Left.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA2_Right.SelectedIndex = 0
        If cboAA3_Left.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA4_Right.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' The NAV boxes form their own group: the sweep checks only NAV boxes, so one entry may be
    ''' held once among the AA boxes and once among the NAV boxes at the same time. NAV page 1 maps
    ''' to NAV(0).
    ''' </summary>
    Private Sub cboNAV1_Left_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNAV1_Left.SelectedIndexChanged
        ' The same narrowing to Byte applies here, so the MfdToInteger result for NAV items must
        ' also fit in 0–255.
        fclsMain.CampMFD.NAV(0).Left = CType(MfdToInteger(CStr(cboNAV1_Left.SelectedItem)), Byte)
        If cboNAV1_Center.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV1_Center.SelectedIndex = 0
        If cboNAV1_Right.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV1_Right.SelectedIndex = 0
        ' Example: setting this box to index 2 while cboNAV3_Center holds 2 sets cboNAV3_Center to
        ' 0. That raises its SelectedIndexChanged before the next comparison runs.
        If cboNAV2_Left.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV2_Left.SelectedIndex = 0
        If cboNAV2_Center.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV2_Center.SelectedIndex = 0
        If cboNAV2_Right.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV2_Right.SelectedIndex = 0
        If cboNAV3_Left.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV3_Left.SelectedIndex = 0
        If cboNAV3_Center.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV3_Center.SelectedIndex = 0
        If cboNAV3_Right.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV3_Right.SelectedIndex = 0
        If cboNAV4_Left.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV4_Left.SelectedIndex = 0
        If cboNAV4_Center.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV4_Center.SelectedIndex = 0
        If cboNAV4_Right.SelectedIndex = cboNAV1_Left.SelectedIndex Then cboNAV4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Centre box of NAV page 1, stored in NAV(0).Center.
    ''' </summary>
    Private Sub cboNAV1_Center_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNAV1_Center.SelectedIndexChanged
        fclsMain.CampMFD.NAV(0).Center = CType(MfdToInteger(CStr(cboNAV1_Center.SelectedItem)), Byte)
        ' Index 0 is exempt from the uniqueness rule, as in the AA group. Several NAV boxes can
        ' sit at 0 together, because assigning 0 to a box already at 0 does not change its index.
        If cboNAV1_Left.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV1_Left.SelectedIndex = 0
        If cboNAV1_Right.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV1_Right.SelectedIndex = 0
        If cboNAV2_Left.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV2_Left.SelectedIndex = 0
        If cboNAV2_Center.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV2_Center.SelectedIndex = 0
        If cboNAV2_Right.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV2_Right.SelectedIndex = 0
        If cboNAV3_Left.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV3_Left.SelectedIndex = 0
        If cboNAV3_Center.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV3_Center.SelectedIndex = 0
        If cboNAV3_Right.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV3_Right.SelectedIndex = 0
        If cboNAV4_Left.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV4_Left.SelectedIndex = 0
        If cboNAV4_Center.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV4_Center.SelectedIndex = 0
        If cboNAV4_Right.SelectedIndex = cboNAV1_Center.SelectedIndex Then cboNAV4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right box of NAV page 1, stored in NAV(0).Right.
    ''' </summary>
    Private Sub cboNAV1_Right_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNAV1_Right.SelectedIndexChanged
        fclsMain.CampMFD.NAV(0).Right = CType(MfdToInteger(CStr(cboNAV1_Right.SelectedItem)), Byte)
        If cboNAV1_Left.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV1_Left.SelectedIndex = 0
        If cboNAV1_Center.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV1_Center.SelectedIndex = 0
        If cboNAV2_Left.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV2_Left.SelectedIndex = 0
        If cboNAV2_Center.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV2_Center.SelectedIndex = 0
        If cboNAV2_Right.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV2_Right.SelectedIndex = 0
        If cboNAV3_Left.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV3_Left.SelectedIndex = 0
        If cboNAV3_Center.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV3_Center.SelectedIndex = 0
        If cboNAV3_Right.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV3_Right.SelectedIndex = 0
        If cboNAV4_Left.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV4_Left.SelectedIndex = 0
        If cboNAV4_Center.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV4_Center.SelectedIndex = 0
        If cboNAV4_Right.SelectedIndex = cboNAV1_Right.SelectedIndex Then cboNAV4_Right.SelectedIndex = 0

        ' Set after the sweep, so the edit and any resets it caused are reported together through
        ' one Check_Saved_Status call.
        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Left box of NAV page 2, stored in NAV(1).Left.
    ''' </summary>
    Private Sub cboNAV2_Left_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNAV2_Left.SelectedIndexChanged
        fclsMain.CampMFD.NAV(1).Left = CType(MfdToInteger(CStr(cboNAV2_Left.SelectedItem)), Byte)
        Dim test As Integer = fclsMain.CampMFD.NAV(1).Left
        ' The sweep covers the other two slots of NAV page 2 and all slots of NAV pages 1, 3 and
        ' 4, eleven boxes in all.
        If cboNAV2_Center.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV2_Center.SelectedIndex = 0
        If cboNAV2_Right.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV2_Right.SelectedIndex = 0
        If cboNAV1_Left.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV1_Left.SelectedIndex = 0
        If cboNAV1_Center.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV1_Center.SelectedIndex = 0
        If cboNAV1_Right.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV1_Right.SelectedIndex = 0
        If cboNAV3_Left.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV3_Left.SelectedIndex = 0
        If cboNAV3_Center.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV3_Center.SelectedIndex = 0
        If cboNAV3_Right.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV3_Right.SelectedIndex = 0
        If cboNAV4_Left.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV4_Left.SelectedIndex = 0
        If cboNAV4_Center.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV4_Center.SelectedIndex = 0
        If cboNAV4_Right.SelectedIndex = cboNAV2_Left.SelectedIndex Then cboNAV4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Centre box of NAV page 2, stored in NAV(1).Center.
    ''' </summary>
    Private Sub cboNAV2_Center_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNAV2_Center.SelectedIndexChanged
        fclsMain.CampMFD.NAV(1).Center = CType(MfdToInteger(CStr(cboNAV2_Center.SelectedItem)), Byte)
        ' A reset here changes a different NAV element through that box's own handler. For
        ' example, a match in cboNAV2_Left rewrites NAV(1).Left with item 0's code.
        If cboNAV2_Left.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV2_Left.SelectedIndex = 0
        If cboNAV2_Right.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV2_Right.SelectedIndex = 0
        If cboNAV1_Left.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV1_Left.SelectedIndex = 0
        If cboNAV1_Center.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV1_Center.SelectedIndex = 0
        If cboNAV1_Right.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV1_Right.SelectedIndex = 0
        If cboNAV3_Left.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV3_Left.SelectedIndex = 0
        If cboNAV3_Center.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV3_Center.SelectedIndex = 0
        If cboNAV3_Right.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV3_Right.SelectedIndex = 0
        If cboNAV4_Left.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV4_Left.SelectedIndex = 0
        If cboNAV4_Center.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV4_Center.SelectedIndex = 0
        If cboNAV4_Right.SelectedIndex = cboNAV2_Center.SelectedIndex Then cboNAV4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right box of NAV page 2, stored in NAV(1).Right.
    ''' </summary>
    Private Sub cboNAV2_Right_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNAV2_Right.SelectedIndexChanged
        fclsMain.CampMFD.NAV(1).Right = CType(MfdToInteger(CStr(cboNAV2_Right.SelectedItem)), Byte)
        ' This is the same position-based comparison as in the other handlers, so the NAV boxes
        ' must also share one item list in one order for duplicates to be found.
        If cboNAV2_Left.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV2_Left.SelectedIndex = 0
        If cboNAV2_Center.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV2_Center.SelectedIndex = 0
        If cboNAV1_Left.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV1_Left.SelectedIndex = 0
        If cboNAV1_Center.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV1_Center.SelectedIndex = 0
        If cboNAV1_Right.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV1_Right.SelectedIndex = 0
        If cboNAV3_Left.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV3_Left.SelectedIndex = 0
        If cboNAV3_Center.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV3_Center.SelectedIndex = 0
        If cboNAV3_Right.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV3_Right.SelectedIndex = 0
        If cboNAV4_Left.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV4_Left.SelectedIndex = 0
        If cboNAV4_Center.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV4_Center.SelectedIndex = 0
        If cboNAV4_Right.SelectedIndex = cboNAV2_Right.SelectedIndex Then cboNAV4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        ' Called after the flag is cleared, matching the order used by every handler in this
        ' group.
        Check_Saved_Status()
    End Sub

#End Region

End Class
