' Applies a stored navigation-offset profile to the aircraft data and handles the systems-file
' buttons. Profiles looks at strProfile and copies every offset group (VIP, VIPPUP, VRP, VRPPUP
' and the four OA entries) from PopUpNavOffsets, HADBNavOffsets or TOSSNavOffsets into
' fclsMain.CampNavOffsets, or resets that set to fixed defaults for "None". It then updates the
' four profile buttons and the notice label, and always finishes by calling FillNAVOFFSETSdata.
' The save, load and ramp handlers share the same flow after a load: they clear blnCallsignSaved
' and then call Check_Saved_Status, so the saved-state display reflects the newly loaded data.
Imports System.IO
Imports LZSS.LzssStream 'for compressed files (*.bms)


Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every branch overwrites CampNavOffsets in place, field by field, rather than replacing the
    ''' object. Any other code holding a reference to CampNavOffsets therefore sees the new values.
    ''' FillNAVOFFSETSdata runs after the Select in every case, including when strProfile matches
    ''' none of the listed strings. In that case the offsets, buttons and label are left exactly as
    ''' they were.
    ''' </summary>
    Public Sub Profiles()
        'This sub is called only if the DTC data is used and puts the data into the aircraft

        'I created MODSEL field to identify which profile set. Identify which Profile is active to
        'draw the route and activate waypoints
        Select Case strProfile

            ' The match is an exact, case-sensitive string compare, so "none" or "POPUP" would
            ' match no branch and would fall through with no change.
            Case "None"  'none profile set : no profile applyed

                ' A Modesel of 0 is the value this branch uses when no profile set is applied; the
                ' other branches take Modesel from the chosen profile set instead.
                fclsMain.CampNavOffsets.Modesel = 0

                ' The four route-point groups (VIP, VIPPUP, VRP, VRPPUP) are each reset to zero in
                ' all four fields, so no leftover bearing, range or elevation from an earlier
                ' profile survives.
                fclsMain.CampNavOffsets.VIP.Stpt = 0
                fclsMain.CampNavOffsets.VIP.Bearing = 0
                fclsMain.CampNavOffsets.VIP.Range = 0
                fclsMain.CampNavOffsets.VIP.Elv = 0

                fclsMain.CampNavOffsets.VIPPUP.Stpt = 0
                fclsMain.CampNavOffsets.VIPPUP.Bearing = 0
                fclsMain.CampNavOffsets.VIPPUP.Range = 0
                fclsMain.CampNavOffsets.VIPPUP.Elv = 0

                fclsMain.CampNavOffsets.VRP.Stpt = 0
                fclsMain.CampNavOffsets.VRP.Bearing = 0
                fclsMain.CampNavOffsets.VRP.Range = 0
                fclsMain.CampNavOffsets.VRP.Elv = 0

                fclsMain.CampNavOffsets.VRPPUP.Stpt = 0
                fclsMain.CampNavOffsets.VRPPUP.Bearing = 0
                fclsMain.CampNavOffsets.VRPPUP.Range = 0
                fclsMain.CampNavOffsets.VRPPUP.Elv = 0

                ' Unlike the other groups, the OA entries keep a non-zero steerpoint: OA1_1 and
                ' OA2_1 get 3 and OA1_2 and OA2_2 get 4, while their bearing, range and elevation
                ' are zeroed.
                fclsMain.CampNavOffsets.OA1_1.Stpt = 3
                fclsMain.CampNavOffsets.OA1_1.Bearing = 0
                fclsMain.CampNavOffsets.OA1_1.Range = 0
                fclsMain.CampNavOffsets.OA1_1.Elv = 0

                fclsMain.CampNavOffsets.OA2_1.Stpt = 3
                fclsMain.CampNavOffsets.OA2_1.Bearing = 0
                fclsMain.CampNavOffsets.OA2_1.Range = 0
                fclsMain.CampNavOffsets.OA2_1.Elv = 0

                fclsMain.CampNavOffsets.OA1_2.Stpt = 4
                fclsMain.CampNavOffsets.OA1_2.Bearing = 0
                fclsMain.CampNavOffsets.OA1_2.Range = 0
                fclsMain.CampNavOffsets.OA1_2.Elv = 0

                fclsMain.CampNavOffsets.OA2_2.Stpt = 4
                fclsMain.CampNavOffsets.OA2_2.Bearing = 0
                fclsMain.CampNavOffsets.OA2_2.Range = 0
                fclsMain.CampNavOffsets.OA2_2.Elv = 0

                ' With no profile active, all four buttons are enabled so any profile, including
                ' None again, can be picked.
                btnNone.Enabled = True
                btnPopUp.Enabled = True
                btnHADB.Enabled = True
                btnTOSS.Enabled = True
                lblNotice.Text = "No Data"

            ' The PopUp set is copied group by group in the same order as the reset above. A group
            ' left out here would keep whatever value the previous profile had written.
            Case "PopUp" 'PopUp profile set: data injected is based on this profile

                ' Modesel is copied from the profile set, so its value tells later code which
                ' profile was applied.
                fclsMain.CampNavOffsets.Modesel = fclsMain.PopUpNavOffsets.Modesel

                fclsMain.CampNavOffsets.VIP.Stpt = fclsMain.PopUpNavOffsets.VIP.Stpt
                fclsMain.CampNavOffsets.VIP.Bearing = fclsMain.PopUpNavOffsets.VIP.Bearing
                fclsMain.CampNavOffsets.VIP.Range = fclsMain.PopUpNavOffsets.VIP.Range
                fclsMain.CampNavOffsets.VIP.Elv = fclsMain.PopUpNavOffsets.VIP.Elv

                fclsMain.CampNavOffsets.VIPPUP.Stpt = fclsMain.PopUpNavOffsets.VIPPUP.Stpt
                fclsMain.CampNavOffsets.VIPPUP.Bearing = fclsMain.PopUpNavOffsets.VIPPUP.Bearing
                fclsMain.CampNavOffsets.VIPPUP.Range = fclsMain.PopUpNavOffsets.VIPPUP.Range
                fclsMain.CampNavOffsets.VIPPUP.Elv = fclsMain.PopUpNavOffsets.VIPPUP.Elv

                fclsMain.CampNavOffsets.VRP.Stpt = fclsMain.PopUpNavOffsets.VRP.Stpt
                fclsMain.CampNavOffsets.VRP.Bearing = fclsMain.PopUpNavOffsets.VRP.Bearing
                fclsMain.CampNavOffsets.VRP.Range = fclsMain.PopUpNavOffsets.VRP.Range
                fclsMain.CampNavOffsets.VRP.Elv = fclsMain.PopUpNavOffsets.VRP.Elv

                fclsMain.CampNavOffsets.VRPPUP.Stpt = fclsMain.PopUpNavOffsets.VRPPUP.Stpt
                fclsMain.CampNavOffsets.VRPPUP.Bearing = fclsMain.PopUpNavOffsets.VRPPUP.Bearing
                fclsMain.CampNavOffsets.VRPPUP.Range = fclsMain.PopUpNavOffsets.VRPPUP.Range
                fclsMain.CampNavOffsets.VRPPUP.Elv = fclsMain.PopUpNavOffsets.VRPPUP.Elv

                fclsMain.CampNavOffsets.OA1_1.Stpt = fclsMain.PopUpNavOffsets.OA1_1.Stpt
                fclsMain.CampNavOffsets.OA1_1.Bearing = fclsMain.PopUpNavOffsets.OA1_1.Bearing
                fclsMain.CampNavOffsets.OA1_1.Range = fclsMain.PopUpNavOffsets.OA1_1.Range
                fclsMain.CampNavOffsets.OA1_1.Elv = fclsMain.PopUpNavOffsets.OA1_1.Elv

                fclsMain.CampNavOffsets.OA2_1.Stpt = fclsMain.PopUpNavOffsets.OA2_1.Stpt
                fclsMain.CampNavOffsets.OA2_1.Bearing = fclsMain.PopUpNavOffsets.OA2_1.Bearing
                fclsMain.CampNavOffsets.OA2_1.Range = fclsMain.PopUpNavOffsets.OA2_1.Range
                fclsMain.CampNavOffsets.OA2_1.Elv = fclsMain.PopUpNavOffsets.OA2_1.Elv

                fclsMain.CampNavOffsets.OA1_2.Stpt = fclsMain.PopUpNavOffsets.OA1_2.Stpt
                fclsMain.CampNavOffsets.OA1_2.Bearing = fclsMain.PopUpNavOffsets.OA1_2.Bearing
                fclsMain.CampNavOffsets.OA1_2.Range = fclsMain.PopUpNavOffsets.OA1_2.Range
                fclsMain.CampNavOffsets.OA1_2.Elv = fclsMain.PopUpNavOffsets.OA1_2.Elv

                fclsMain.CampNavOffsets.OA2_2.Stpt = fclsMain.PopUpNavOffsets.OA2_2.Stpt
                fclsMain.CampNavOffsets.OA2_2.Bearing = fclsMain.PopUpNavOffsets.OA2_2.Bearing
                fclsMain.CampNavOffsets.OA2_2.Range = fclsMain.PopUpNavOffsets.OA2_2.Range
                fclsMain.CampNavOffsets.OA2_2.Elv = fclsMain.PopUpNavOffsets.OA2_2.Elv

                ' The button of the active profile is disabled and the other three are enabled;
                ' the same pattern repeats in the HADB and TOSS branches.
                btnNone.Enabled = True
                btnPopUp.Enabled = False
                btnHADB.Enabled = True
                btnTOSS.Enabled = True
                lblNotice.Text = "Pop Up Data"

            ' This is the same copy as the PopUp branch, taken from HADBNavOffsets instead.
            Case "HADB" 'HADBprofile set: data injected is based on this profile

                fclsMain.CampNavOffsets.Modesel = fclsMain.HADBNavOffsets.Modesel

                fclsMain.CampNavOffsets.VIP.Stpt = fclsMain.HADBNavOffsets.VIP.Stpt
                fclsMain.CampNavOffsets.VIP.Bearing = fclsMain.HADBNavOffsets.VIP.Bearing
                fclsMain.CampNavOffsets.VIP.Range = fclsMain.HADBNavOffsets.VIP.Range
                fclsMain.CampNavOffsets.VIP.Elv = fclsMain.HADBNavOffsets.VIP.Elv

                fclsMain.CampNavOffsets.VIPPUP.Stpt = fclsMain.HADBNavOffsets.VIPPUP.Stpt
                fclsMain.CampNavOffsets.VIPPUP.Bearing = fclsMain.HADBNavOffsets.VIPPUP.Bearing
                fclsMain.CampNavOffsets.VIPPUP.Range = fclsMain.HADBNavOffsets.VIPPUP.Range
                fclsMain.CampNavOffsets.VIPPUP.Elv = fclsMain.HADBNavOffsets.VIPPUP.Elv

                fclsMain.CampNavOffsets.VRP.Stpt = fclsMain.HADBNavOffsets.VRP.Stpt
                fclsMain.CampNavOffsets.VRP.Bearing = fclsMain.HADBNavOffsets.VRP.Bearing
                fclsMain.CampNavOffsets.VRP.Range = fclsMain.HADBNavOffsets.VRP.Range
                fclsMain.CampNavOffsets.VRP.Elv = fclsMain.HADBNavOffsets.VRP.Elv

                fclsMain.CampNavOffsets.VRPPUP.Stpt = fclsMain.HADBNavOffsets.VRPPUP.Stpt
                fclsMain.CampNavOffsets.VRPPUP.Bearing = fclsMain.HADBNavOffsets.VRPPUP.Bearing
                fclsMain.CampNavOffsets.VRPPUP.Range = fclsMain.HADBNavOffsets.VRPPUP.Range
                fclsMain.CampNavOffsets.VRPPUP.Elv = fclsMain.HADBNavOffsets.VRPPUP.Elv

                fclsMain.CampNavOffsets.OA1_1.Stpt = fclsMain.HADBNavOffsets.OA1_1.Stpt
                fclsMain.CampNavOffsets.OA1_1.Bearing = fclsMain.HADBNavOffsets.OA1_1.Bearing
                fclsMain.CampNavOffsets.OA1_1.Range = fclsMain.HADBNavOffsets.OA1_1.Range
                fclsMain.CampNavOffsets.OA1_1.Elv = fclsMain.HADBNavOffsets.OA1_1.Elv

                fclsMain.CampNavOffsets.OA2_1.Stpt = fclsMain.HADBNavOffsets.OA2_1.Stpt
                fclsMain.CampNavOffsets.OA2_1.Bearing = fclsMain.HADBNavOffsets.OA2_1.Bearing
                fclsMain.CampNavOffsets.OA2_1.Range = fclsMain.HADBNavOffsets.OA2_1.Range
                fclsMain.CampNavOffsets.OA2_1.Elv = fclsMain.HADBNavOffsets.OA2_1.Elv

                fclsMain.CampNavOffsets.OA1_2.Stpt = fclsMain.HADBNavOffsets.OA1_2.Stpt
                fclsMain.CampNavOffsets.OA1_2.Bearing = fclsMain.HADBNavOffsets.OA1_2.Bearing
                fclsMain.CampNavOffsets.OA1_2.Range = fclsMain.HADBNavOffsets.OA1_2.Range
                fclsMain.CampNavOffsets.OA1_2.Elv = fclsMain.HADBNavOffsets.OA1_2.Elv

                fclsMain.CampNavOffsets.OA2_2.Stpt = fclsMain.HADBNavOffsets.OA2_2.Stpt
                fclsMain.CampNavOffsets.OA2_2.Bearing = fclsMain.HADBNavOffsets.OA2_2.Bearing
                fclsMain.CampNavOffsets.OA2_2.Range = fclsMain.HADBNavOffsets.OA2_2.Range
                fclsMain.CampNavOffsets.OA2_2.Elv = fclsMain.HADBNavOffsets.OA2_2.Elv

                ' HADB is now the active profile, so only its button is disabled.
                btnNone.Enabled = True
                btnPopUp.Enabled = True
                btnHADB.Enabled = False
                btnTOSS.Enabled = True
                lblNotice.Text = "HADB Data"

            ' This is the same copy again, taken from TOSSNavOffsets.
            Case "TOSS" 'TOSS profile set: data injected is based on this profile

                fclsMain.CampNavOffsets.Modesel = fclsMain.TOSSNavOffsets.Modesel

                fclsMain.CampNavOffsets.VIP.Stpt = fclsMain.TOSSNavOffsets.VIP.Stpt
                fclsMain.CampNavOffsets.VIP.Bearing = fclsMain.TOSSNavOffsets.VIP.Bearing
                fclsMain.CampNavOffsets.VIP.Range = fclsMain.TOSSNavOffsets.VIP.Range
                fclsMain.CampNavOffsets.VIP.Elv = fclsMain.TOSSNavOffsets.VIP.Elv

                fclsMain.CampNavOffsets.VIPPUP.Stpt = fclsMain.TOSSNavOffsets.VIPPUP.Stpt
                fclsMain.CampNavOffsets.VIPPUP.Bearing = fclsMain.TOSSNavOffsets.VIPPUP.Bearing
                fclsMain.CampNavOffsets.VIPPUP.Range = fclsMain.TOSSNavOffsets.VIPPUP.Range
                fclsMain.CampNavOffsets.VIPPUP.Elv = fclsMain.TOSSNavOffsets.VIPPUP.Elv

                fclsMain.CampNavOffsets.VRP.Stpt = fclsMain.TOSSNavOffsets.VRP.Stpt
                fclsMain.CampNavOffsets.VRP.Bearing = fclsMain.TOSSNavOffsets.VRP.Bearing
                fclsMain.CampNavOffsets.VRP.Range = fclsMain.TOSSNavOffsets.VRP.Range
                fclsMain.CampNavOffsets.VRP.Elv = fclsMain.TOSSNavOffsets.VRP.Elv

                fclsMain.CampNavOffsets.VRPPUP.Stpt = fclsMain.TOSSNavOffsets.VRPPUP.Stpt
                fclsMain.CampNavOffsets.VRPPUP.Bearing = fclsMain.TOSSNavOffsets.VRPPUP.Bearing
                fclsMain.CampNavOffsets.VRPPUP.Range = fclsMain.TOSSNavOffsets.VRPPUP.Range
                fclsMain.CampNavOffsets.VRPPUP.Elv = fclsMain.TOSSNavOffsets.VRPPUP.Elv

                fclsMain.CampNavOffsets.OA1_1.Stpt = fclsMain.TOSSNavOffsets.OA1_1.Stpt
                fclsMain.CampNavOffsets.OA1_1.Bearing = fclsMain.TOSSNavOffsets.OA1_1.Bearing
                fclsMain.CampNavOffsets.OA1_1.Range = fclsMain.TOSSNavOffsets.OA1_1.Range
                fclsMain.CampNavOffsets.OA1_1.Elv = fclsMain.TOSSNavOffsets.OA1_1.Elv

                fclsMain.CampNavOffsets.OA2_1.Stpt = fclsMain.TOSSNavOffsets.OA2_1.Stpt
                fclsMain.CampNavOffsets.OA2_1.Bearing = fclsMain.TOSSNavOffsets.OA2_1.Bearing
                fclsMain.CampNavOffsets.OA2_1.Range = fclsMain.TOSSNavOffsets.OA2_1.Range
                fclsMain.CampNavOffsets.OA2_1.Elv = fclsMain.TOSSNavOffsets.OA2_1.Elv

                fclsMain.CampNavOffsets.OA1_2.Stpt = fclsMain.TOSSNavOffsets.OA1_2.Stpt
                fclsMain.CampNavOffsets.OA1_2.Bearing = fclsMain.TOSSNavOffsets.OA1_2.Bearing
                fclsMain.CampNavOffsets.OA1_2.Range = fclsMain.TOSSNavOffsets.OA1_2.Range
                fclsMain.CampNavOffsets.OA1_2.Elv = fclsMain.TOSSNavOffsets.OA1_2.Elv

                fclsMain.CampNavOffsets.OA2_2.Stpt = fclsMain.TOSSNavOffsets.OA2_2.Stpt
                fclsMain.CampNavOffsets.OA2_2.Bearing = fclsMain.TOSSNavOffsets.OA2_2.Bearing
                fclsMain.CampNavOffsets.OA2_2.Range = fclsMain.TOSSNavOffsets.OA2_2.Range
                fclsMain.CampNavOffsets.OA2_2.Elv = fclsMain.TOSSNavOffsets.OA2_2.Elv

                ' TOSS is now the active profile, so only its button is disabled.
                btnNone.Enabled = True
                btnPopUp.Enabled = True
                btnHADB.Enabled = True
                btnTOSS.Enabled = False
                lblNotice.Text = "TOSS Data"

            ' This matches only when strProfile holds the literal text "Else". It changes no
            ' offsets, only re-enables all buttons and sets the label text.
            Case "Else"
                btnNone.Enabled = True
                btnPopUp.Enabled = True
                btnHADB.Enabled = True
                btnTOSS.Enabled = True
                lblNotice.Text = "Data from DTC"
        End Select

        'Get the Data stored in the array and write the waypoints and save in memory
        FillNAVOFFSETSdata()

    End Sub

    ''' <summary>
    ''' Passes the "sys" key to Save_File, the same key the load handler gives to Open_File, so both
    ''' buttons work on the same kind of file.
    ''' </summary>
    Private Sub btnSystem_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystems_Save.Click
        Save_File("sys")
    End Sub

    ''' <summary>
    ''' After the file is opened, the saved flag is cleared before Check_Saved_Status runs. That
    ''' status check therefore sees the freshly loaded data as not yet saved.
    ''' </summary>
    Private Sub btnSystem_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystems_Load.Click
        Open_File("sys")
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnRamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRamp.Click
        ' Builds the path from ProgramPath by plain concatenation. For example, a ProgramPath of
        ' C:\WDP gives C:\WDP\Files\System\Ramp.sts.
        Dim Ramp_File As String = ProgramPath & "\Files\System\" & "Ramp.sts"
        ' The existence check comes before anything is changed, so a missing file leaves
        ' strSystems_file and the saved flag untouched and only shows the message.
        If File.Exists(Ramp_File) Then
            ' The path is stored on the main form before LoadSystems is called, so the main form
            ' records which systems file is in use.
            fclsMain.strSystems_file = Ramp_File 'set to the file path string
            LoadSystems(Ramp_File)
            ' This mirrors the load handler: the data just loaded is marked as not saved, then the
            ' status check refreshes.
            blnCallsignSaved = False
            Check_Saved_Status()
        Else
            ' Chr(13) & Chr(10) is a carriage return plus line feed. It puts the path and the hint
            ' on their own lines in the message box.
            MessageBox.Show("Could not find the Ramp.sts file. " & Chr(13) & Chr(10) & Ramp_File & Chr(13) & Chr(10) & "Save your own file and call it ..\Files\System\Ramp.sts", "Error", MessageBoxButtons.OK)
        End If
    End Sub

End Class
