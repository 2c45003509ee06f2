' Copies the control's navigation offsets and attack figures into objects held by fclsMain, and
' keeps its own buttons and drawing in step. SaveNavOffsets fills empty offset strings with "0"
' and writes them as waypoint-numbered entries into fclsMain.PopUpNavOffsets, then calls
' fclsMain.cntDTC.Profiles so that it works from the new values. DTC copies heights, speed,
' heading, dive angle, G and two label texts into cntDTC's fields. CampTE sets the Camp and TE
' buttons from strDTC and then calls Get_Coords. Showing the control runs ProgramFlow(False), and
' each repaint calls Draw(False).
Partial Public Class cntPopUp
    Inherits System.Windows.Forms.UserControl

#Region "Variable Declarations"

#End Region

    ''' <summary>
    ''' Writes VIP-side offsets against the previous waypoint and VRP-side offsets against the
    ''' current one, each as bearing, range and elevation strings.
    ''' </summary>
    Private Sub SaveNavOffsets()
        Dim strVIPStr As String
        Dim strVIP_PUPStr As String
        Dim strVRPStr As String
        Dim strVRP_PUPStr As String
        Dim strOA1_1Str As String
        Dim strOA2_1Str As String
        Dim strOA1_2Str As String
        Dim strOA2_2Str As String
        Dim intModeSel As Int32

        ' Until blnLoadedFlag is set the method returns before touching any field, so nothing is
        ' written to PopUpNavOffsets and Profiles is not called.
        If blnLoadedFlag = False Then
            Exit Sub
        End If

        ' Modesel becomes 1 when blnRef is True and 2 when it is False.
        If blnRef = True Then
            intModeSel = 1
        ElseIf blnRef = False Then
            intModeSel = 2
        Else
            intModeSel = 0
        End If

        ' Empty strings are overwritten with "0" in the fields themselves, not in copies. The
        ' fields therefore stay "0" after the call, and both the composed strings and
        ' PopUpNavOffsets never receive an empty value.
        If strVIPbrg = "" Then strVIPbrg = "0"
        If strVIPrng = "" Then strVIPrng = "0"
        If strVIPelv = "" Then strVIPelv = "0"
        If strVIP_PUPbrg = "" Then strVIP_PUPbrg = "0"
        If strVIP_PUPrng = "" Then strVIP_PUPrng = "0"
        If strVIP_PUPelv = "" Then strVIP_PUPelv = "0"
        If strVIP_OA1brg = "" Then strVIP_OA1brg = "0"
        If strVIP_OA1rng = "" Then strVIP_OA1rng = "0"
        If strVIP_OA1elv = "" Then strVIP_OA1elv = "0"
        If strVIP_OA2brg = "" Then strVIP_OA2brg = "0"
        If strVIP_OA2rng = "" Then strVIP_OA2rng = "0"
        If strVIP_OA2elv = "" Then strVIP_OA2elv = "0"
        If strVRPbrg = "" Then strVRPbrg = "0"
        If strVRPrng = "" Then strVRPrng = "0"
        If strVRPelv = "" Then strVRPelv = "0"
        If strVRP_PUPbrg = "" Then strVRP_PUPbrg = "0"
        If strVRP_PUPrng = "" Then strVRP_PUPrng = "0"
        If strVRP_PUPelv = "" Then strVRP_PUPelv = "0"
        If strVRP_OA1brg = "" Then strVRP_OA1brg = "0"
        If strVRP_OA1rng = "" Then strVRP_OA1rng = "0"
        If strVRP_OA1elv = "" Then strVRP_OA1elv = "0"
        If strVRP_OA2brg = "" Then strVRP_OA2brg = "0"
        If strVRP_OA2rng = "" Then strVRP_OA2rng = "0"
        If strVRP_OA2elv = "" Then strVRP_OA2elv = "0"

        ' Each string holds a key, the waypoint number, then bearing, range and elevation. With
        ' numWaypoint at 5, this gives "VIP=4,..." and the VRP strings use 5. The OA strings put
        ' the number inside the key instead, as in "OA1-4=brg,rng,elv".
        strVIPStr = "VIP=" & numWaypoint.Value - 1 & "," & strVIPbrg & "," & strVIPrng & "," & strVIPelv
        strVIP_PUPStr = "VIPPUP=" & numWaypoint.Value - 1 & "," & strVIP_PUPbrg & "," & strVIP_PUPrng & "," & strVIP_PUPelv
        strVRPStr = "VRP=" & numWaypoint.Value & "," & strVRPbrg & "," & strVRPrng & "," & strVIPelv
        strVRP_PUPStr = "VRPPUP=" & numWaypoint.Value & "," & strVRP_PUPbrg & "," & strVRP_PUPrng & "," & strVRP_PUPelv
        strOA1_1Str = "OA1-" & numWaypoint.Value - 1 & "=" & strVIP_OA1brg & "," & strVIP_OA1rng & "," & strVIP_OA1elv
        strOA2_1Str = "OA2-" & numWaypoint.Value - 1 & "=" & strVIP_OA2brg & "," & strVIP_OA2rng & "," & strVIP_OA2elv
        strOA1_2Str = "OA1-" & numWaypoint.Value & "=" & strVRP_OA1brg & "," & strVRP_OA1rng & "," & strVRP_OA1elv
        strOA2_2Str = "OA2-" & numWaypoint.Value & "=" & strVRP_OA2brg & "," & strVRP_OA2rng & "," & strVRP_OA2elv


        fclsMain.PopUpNavOffsets.Modesel = intModeSel
        ' Stpt uses the NumericUpDown's value. With numWaypoint at 5, VIP and VIPPUP get 4, while
        ' VRP and VRPPUP get 5.
        fclsMain.PopUpNavOffsets.VIP.Stpt = numWaypoint.Value - 1
        fclsMain.PopUpNavOffsets.VIP.Bearing = strVIPbrg
        fclsMain.PopUpNavOffsets.VIP.Range = strVIPrng
        fclsMain.PopUpNavOffsets.VIP.Elv = strVIPelv
        fclsMain.PopUpNavOffsets.VIPPUP.Stpt = numWaypoint.Value - 1
        fclsMain.PopUpNavOffsets.VIPPUP.Bearing = strVIP_PUPbrg
        fclsMain.PopUpNavOffsets.VIPPUP.Range = strVIP_PUPrng
        fclsMain.PopUpNavOffsets.VIPPUP.Elv = strVIP_PUPelv

        fclsMain.PopUpNavOffsets.VRP.Stpt = numWaypoint.Value
        fclsMain.PopUpNavOffsets.VRP.Bearing = strVRPbrg
        fclsMain.PopUpNavOffsets.VRP.Range = strVRPrng
        fclsMain.PopUpNavOffsets.VRP.Elv = strVRPelv
        fclsMain.PopUpNavOffsets.VRPPUP.Stpt = numWaypoint.Value
        fclsMain.PopUpNavOffsets.VRPPUP.Bearing = strVRP_PUPbrg
        fclsMain.PopUpNavOffsets.VRPPUP.Range = strVRP_PUPrng
        fclsMain.PopUpNavOffsets.VRPPUP.Elv = strVRP_PUPelv


        ' The entries ending in _1 take the VIP_OA fields at waypoint minus one. The entries
        ' ending in _2 take the VRP_OA fields at the current waypoint.
        fclsMain.PopUpNavOffsets.OA1_1.Stpt = numWaypoint.Value - 1
        fclsMain.PopUpNavOffsets.OA1_1.Bearing = strVIP_OA1brg
        fclsMain.PopUpNavOffsets.OA1_1.Range = strVIP_OA1rng
        fclsMain.PopUpNavOffsets.OA1_1.Elv = strVIP_OA1elv
        fclsMain.PopUpNavOffsets.OA1_2.Stpt = numWaypoint.Value
        fclsMain.PopUpNavOffsets.OA1_2.Bearing = strVRP_OA1brg
        fclsMain.PopUpNavOffsets.OA1_2.Range = strVRP_OA1rng
        fclsMain.PopUpNavOffsets.OA1_2.Elv = strVRP_OA1elv

        fclsMain.PopUpNavOffsets.OA2_1.Stpt = numWaypoint.Value - 1
        fclsMain.PopUpNavOffsets.OA2_1.Bearing = strVIP_OA2brg
        fclsMain.PopUpNavOffsets.OA2_1.Range = strVIP_OA2rng
        fclsMain.PopUpNavOffsets.OA2_1.Elv = strVIP_OA2elv
        fclsMain.PopUpNavOffsets.OA2_2.Stpt = numWaypoint.Value
        fclsMain.PopUpNavOffsets.OA2_2.Bearing = strVRP_OA2brg
        fclsMain.PopUpNavOffsets.OA2_2.Range = strVRP_OA2rng
        fclsMain.PopUpNavOffsets.OA2_2.Elv = strVRP_OA2elv


        ' Profiles is called only after every PopUpNavOffsets field has been assigned, so it works
        ' from the values just written.
        fclsMain.cntDTC.Profiles()
    End Sub
    ''' <summary>
    ''' Hands the current attack values to cntDTC. The numeric fields are assigned straight to
    ''' cntDTC's members, and the turn and target-HUD values are taken as the labels' displayed
    ''' text.
    ''' </summary>
    Sub DTC()
        fclsMain.cntDTC.strIngrHgt = intIngressAlt
        fclsMain.cntDTC.strIngrSpd = intCAS
        fclsMain.cntDTC.strRelHgt = intReleaseHeight
        ' intCAS supplies both the ingress speed and the release speed.
        fclsMain.cntDTC.strRelSpd = intCAS
        fclsMain.cntDTC.strAttHed = intAttackHeadingDeg
        fclsMain.cntDTC.strDA = intDiveAngleDeg
        fclsMain.cntDTC.strPullingG = dblPullingGs
        fclsMain.cntDTC.strTurn = lblTurnVal.Text
        fclsMain.cntDTC.strTGTHUD = lblTargetHUD.Text
    End Sub

    Public Sub CampTE()
        ' For "Camp" or "TE", that button is disabled and shown green while the other is enabled
        ' with the main form's colour. For "None", both buttons are enabled. Any other value
        ' leaves the buttons as they were.
        Select Case strDTC
            Case "Camp"
                btnCamp.Enabled = False
                btnCamp.BackColor = Color.Green
                btnTE.Enabled = True
                btnTE.BackColor = fclsMain.BackColor

            Case "TE"
                btnCamp.Enabled = True
                btnCamp.BackColor = fclsMain.BackColor
                btnTE.Enabled = False
                btnTE.BackColor = Color.Green

            Case "Both"
                ' For "Both", blnCampTE picks which button is highlighted: True selects Camp and
                ' False selects TE.
                If blnCampTE = True Then
                    btnCamp.Enabled = False
                    btnCamp.BackColor = Color.Green
                    btnTE.Enabled = True
                    btnTE.BackColor = fclsMain.BackColor
                ElseIf blnCampTE = False Then
                    btnTE.Enabled = False
                    btnTE.BackColor = Color.Green
                    btnCamp.Enabled = True
                    btnCamp.BackColor = fclsMain.BackColor
                End If

            Case "None"
                btnCamp.Enabled = True
                btnCamp.BackColor = fclsMain.BackColor
                btnTE.Enabled = True
                btnTE.BackColor = fclsMain.BackColor
        End Select

        ' Get_Coords runs after every call, whatever strDTC holds.
        Get_Coords()

    End Sub

    Private Sub cntPopUp_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ' Runs only when the control becomes visible, not when it is hidden.
            ProgramFlow(False)
        End If
    End Sub

    Private Sub cntPopUp_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Draw(False) runs on every Paint event, so the drawing is redone each time the control
        ' repaints.
        Draw(False)
    End Sub

End Class
