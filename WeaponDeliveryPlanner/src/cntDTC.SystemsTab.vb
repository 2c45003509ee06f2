' Event handlers for the systems tab of cntDTC. Each combo box and text field handler turns the
' user's choice into a value in one of fclsMain's Camp* settings objects, then clears
' blnCallsignSaved and calls Check_Saved_Status. FillSystemdata works in the other direction: it
' maps the stored values back to list positions and field text. LoadSystems calls it once a
' clsLoadDTC instance has read every section from a .sts file. The Taxi and TakeOff buttons load a
' fixed preset file under ProgramPath, and several fields are copied into fclsMain.cntDataCard so
' the data card shows the same values.
Option Strict Off
Option Explicit On

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    Private Sub btnTaxi_Click(sender As Object, e As EventArgs) Handles btnTaxi.Click
        'load the file and call the fill method

        Dim fil As String = ProgramPath & "\Files\System\Taxi.sts"
        ' The preset is optional; if it is absent, only a message is shown and no setting or file
        ' name changes.
        If IO.File.Exists(fil) Then

            ' The chosen file name is recorded before loading, so fclsMain.strSystems_file already
            ' points at the preset while LoadSystems and FillSystemdata run.
            fclsMain.strSystems_file = fil
            LoadSystems(fil)

            'Change color of Menus
            blnCallsignSaved = False
            ' The settings now differ from what was last saved, so the flag is cleared before
            ' Check_Saved_Status runs.
            Check_Saved_Status()

        Else
            ' The message names the exact relative path the user must save under for this button
            ' to find the file next time.
            MessageBox.Show("Could not find the Taxi.sts file. " & vbNewLine & _
                            "Save your own file and call it ..\Files\System\Taxi.sts", "Error", MessageBoxButtons.OK)
        End If


    End Sub

    ''' <summary>
    ''' Same flow as btnTaxi_Click, but with the TakeOff.sts preset in the same folder.
    ''' </summary>
    Private Sub btnTakeOff_Click(sender As Object, e As EventArgs) Handles btnTakeOff.Click
        'load the file and call the fill method

        Dim fil As String = ProgramPath & "\Files\System\TakeOff.sts"
        If IO.File.Exists(fil) Then

            ' The file name is recorded before LoadSystems runs, as in the Taxi handler.
            fclsMain.strSystems_file = fil
            LoadSystems(fil)

            'Change color of Menus
            blnCallsignSaved = False
            Check_Saved_Status()

        Else
            ' Shown only when the preset is missing; the current settings are left as they were.
            MessageBox.Show("Could not find the TakeOff.sts file. " & vbNewLine & _
                            "Save your own file and call it ..\Files\System\TakeOff.sts", "Error", MessageBoxButtons.OK)
        End If


    End Sub

    ''' <summary>
    ''' This passes True to the main form's save routine; unlike the edit handlers, it does not
    ''' touch blnCallsignSaved itself.
    ''' </summary>
    Private Sub btnSaveDtcSys_Click(sender As Object, e As EventArgs) Handles btnSaveDtcSys.Click

        fclsMain.SaveCallsign_DTC(True)

    End Sub

    ''' <summary>
    ''' Clears cboColor and adds a single entry, so only index 0 can be chosen from this list.
    ''' </summary>
    Private Sub FillHudColor()

        cboColor.Items.Clear()
        cboColor.Items.Add("Green")

    End Sub
    ''' <summary>
    ''' Maps the list position to a fixed integer stored in CampHud.Color, with one constant for
    ''' each index from 0 to 14.
    ''' </summary>
    Private Sub cboColor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboColor.SelectedIndexChanged

        If cboColor.SelectedIndex = 0 Then
            fclsMain.CampHud.Color = -16711936
        ElseIf cboColor.SelectedIndex = 1 Then
            fclsMain.CampHud.Color = -16744704
        ElseIf cboColor.SelectedIndex = 2 Then
            fclsMain.CampHud.Color = -16711681
        ElseIf cboColor.SelectedIndex = 3 Then
            fclsMain.CampHud.Color = -16744577
        ElseIf cboColor.SelectedIndex = 4 Then
            fclsMain.CampHud.Color = -2
        ElseIf cboColor.SelectedIndex = 5 Then
            fclsMain.CampHud.Color = -8421505
        ElseIf cboColor.SelectedIndex = 6 Then
            fclsMain.CampHud.Color = -16776961
        ElseIf cboColor.SelectedIndex = 7 Then
            fclsMain.CampHud.Color = -16777089
        ElseIf cboColor.SelectedIndex = 8 Then
            fclsMain.CampHud.Color = -65536
        ElseIf cboColor.SelectedIndex = 9 Then
            fclsMain.CampHud.Color = -8454144
        ElseIf cboColor.SelectedIndex = 10 Then
            fclsMain.CampHud.Color = -256
        ElseIf cboColor.SelectedIndex = 11 Then
            fclsMain.CampHud.Color = -8421632
        ElseIf cboColor.SelectedIndex = 12 Then
            fclsMain.CampHud.Color = -65281
        ElseIf cboColor.SelectedIndex = 13 Then
            fclsMain.CampHud.Color = -8454017
        ElseIf cboColor.SelectedIndex = 14 Then
            fclsMain.CampHud.Color = -14540254
        Else
            ' This branch catches index -1, the state after the list is cleared. Setting index 0
            ' raises this handler again, which stores the index-0 value and marks the data
            ' unsaved. The outer call then stores the same value a second time.
            cboColor.SelectedIndex = 0
            fclsMain.CampHud.Color = -16711936
        End If

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    ''' <summary>
    ''' The stored value is 1000 or 500, not the index. FillSystemdata maps it back with a 750
    ''' threshold, so any stored value from 750 up shows as AAA AUTO.
    ''' </summary>
    Private Sub cboSymWheelPos_Change(sender As Object, e As EventArgs) Handles cboSymWheelPos.SelectedIndexChanged

        ' If no item is selected (index -1), neither branch runs and SymWheelPos keeps its old
        ' value, but the data is still marked unsaved.
        If cboSymWheelPos.SelectedIndex = 0 Then 'AAA AUTO
            fclsMain.CampHud.SymWheelPos = 1000
        ElseIf cboSymWheelPos.SelectedIndex = 1 Then 'SEMI
            fclsMain.CampHud.SymWheelPos = 500
        End If

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub cboScales_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboScales.SelectedIndexChanged
        ' The list position is stored as is, so index 2 becomes Scales = 2. A cleared list stores
        ' -1.
        fclsMain.CampHud.Scales = cboScales.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboFPM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFPM.SelectedIndexChanged
        ' FPM stores the raw list position, like Scales.
        fclsMain.CampHud.FPM = cboFPM.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' The list order (Bottom, Lower/Center, Upper) differs from the stored codes (0, 2, 1). For
    ''' example, choosing Upper at index 2 stores DED = 1. FillSystemdata reverses the same mapping.
    ''' </summary>
    Private Sub cboDED_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDED.SelectedIndexChanged

        If cboDED.SelectedIndex = 0 Then 'Bottom
            fclsMain.CampHud.DED = 0
        ElseIf cboDED.SelectedIndex = 1 Then 'Lower/Center
            fclsMain.CampHud.DED = 2
        ElseIf cboDED.SelectedIndex = 2 Then 'Upper
            fclsMain.CampHud.DED = 1
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboVelocity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVelocity.SelectedIndexChanged
        ' Velocity stores the raw list position.
        fclsMain.CampHud.Velocity = cboVelocity.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboAlt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAlt.SelectedIndexChanged
        ' Alt stores the raw list position.
        fclsMain.CampHud.Alt = cboAlt.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboMasterMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMasterMode.SelectedIndexChanged


        ' MasterMode stores the raw list position. FillSystemdata maps anything outside 0 to 2
        ' back to index 0.
        fclsMain.CampICP.MasterMode = cboMasterMode.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    ''' <summary>
    ''' The list order is Simulate, Safe, Arm, but the stored codes are 2, 0, 1. Choosing Safe at
    ''' index 1 stores MasterArm = 0.
    ''' </summary>
    Private Sub cboMasterArm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMasterArm.SelectedIndexChanged

        If cboMasterArm.SelectedIndex = 0 Then 'Simulate
            fclsMain.CampWeapons.MasterArm = 2
        ElseIf cboMasterArm.SelectedIndex = 1 Then 'Safe
            fclsMain.CampWeapons.MasterArm = 0
        ElseIf cboMasterArm.SelectedIndex = 2 Then 'Arm
            fclsMain.CampWeapons.MasterArm = 1
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub cboWideView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWideView.SelectedIndexChanged
        ' WideView stores the raw list position. FillSystemdata shows only 0 and 1 as themselves.
        fclsMain.CampView.WideView = cboWideView.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub cboStartView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStartView.SelectedIndexChanged
        ' The stored mode is one higher than the list position. Index 0 stores Mode 1, and
        ' FillSystemdata subtracts 1 to show it again.
        fclsMain.CampOTW.Mode = cboStartView.SelectedIndex + 1

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub cboRalt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRalt.SelectedIndexChanged

        ' This matches the displayed text instead of the index. Any text other than ON or STBY,
        ' including an empty selection, stores 0.
        Select Case cboRalt.Text

            Case "ON"
                fclsMain.CampSnsr.Ralt = 2
            Case "STBY"
                fclsMain.CampSnsr.Ralt = 1
            Case "OFF"
                fclsMain.CampSnsr.Ralt = 0
            Case Else
                fclsMain.CampSnsr.Ralt = 0

        End Select

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    Private Sub cboDedBrt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDedBrt.SelectedIndexChanged

        ' With no Case Else, text that matches none of BRT, DIM or OFF leaves CampLightning.DED
        ' unchanged, but the data is still marked unsaved.
        Select Case cboDedBrt.Text

            Case "BRT"
                fclsMain.CampLightning.DED = 2
            Case "DIM"
                fclsMain.CampLightning.DED = 1
            Case "OFF"
                fclsMain.CampLightning.DED = 0

        End Select

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    ''' <summary>
    ''' Runs when focus leaves the box, not on every keystroke. Non-numeric text is reset to "0"
    ''' first so that CInt cannot fail.
    ''' </summary>
    Private Sub txtBrightness_Leave(sender As Object, e As EventArgs) Handles txtBrightness.Leave

        If Not IsNumeric(txtBrightness.Text) Then _
            txtBrightness.Text = "0"

        ' CInt rounds to the nearest whole number, and ties go to the even value. For example,
        ' "12.5" stores 12 and "13.5" stores 14.
        fclsMain.CampHud.Brightness = CInt(txtBrightness.Text)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    Private Sub mxtALOW_AGL_Leave(sender As Object, e As EventArgs) Handles mxtALOW_AGL.Leave

        ' A numeric entry is rounded to an Integer by CInt, formatted with six decimals and parsed
        ' back to Single. For example, "1500" becomes "1500.000000" and then 1500, and "12.7"
        ' becomes 13.
        If IsNumeric(mxtALOW_AGL.Text) Then
            Dim tmp As Integer = CInt(mxtALOW_AGL.Text)
            Dim lngValue As String
            lngValue = Format$(tmp, "####0.000000")
            fclsMain.CampICP.AlowAGL = CSng(lngValue) 'Allow for 6 0's
        Else
            ' Non-numeric input resets both the box and AlowAGL to zero.
            mxtALOW_AGL.Text = "0"
            fclsMain.CampICP.AlowAGL = CSng("0.000000")
        End If
        ' Copies the box text, as typed, to the data card's ALOW field.
        fclsMain.cntDataCard.txtALOW.Text = mxtALOW_AGL.Text

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub mxtALOW_MSL_Leave(sender As Object, e As EventArgs) Handles mxtALOW_MSL.Leave

        If Not IsNumeric(mxtALOW_MSL.Text) Then _
            mxtALOW_MSL.Text = "0"

        ' AlowMSL is stored as a rounded Integer, with no decimal formatting step.
        fclsMain.CampICP.AlowMSL = CInt(mxtALOW_MSL.Text)
        ' Copies the text shown here to the data card's MSL field.
        fclsMain.cntDataCard.txtMSL.Text = mxtALOW_MSL.Text

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub mxtALOW_TF_Leave(sender As Object, e As EventArgs) Handles mxtALOW_TF.Leave

        If Not IsNumeric(mxtALOW_TF.Text) Then _
            mxtALOW_TF.Text = "0"

        ' AlowTFAdv is stored with CInt after a non-numeric entry is reset to "0". Nothing is
        ' copied to the data card.
        fclsMain.CampICP.AlowTFAdv = CInt(mxtALOW_TF.Text)

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub mxtWingSpan_Leave(sender As Object, e As EventArgs) Handles mxtWingSpan.Leave

        ' Same round-format-parse sequence as ALOW AGL. For example, "35" becomes "35.000000" and
        ' then ManualWingspan = 35.
        If IsNumeric(mxtWingSpan.Text) Then
            Dim tmp As Integer = CInt(mxtWingSpan.Text)
            Dim lngValue As String
            lngValue = Format$(tmp, "#0.000000")
            fclsMain.CampICP.ManualWingspan = CSng(lngValue) 'Allow for 6 0's
        Else
            mxtWingSpan.Text = "0"
            fclsMain.CampICP.ManualWingspan = CSng("0.000000")
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub mxtBingo_Leave(sender As Object, e As EventArgs) Handles mxtBingo.Leave

        ' Same sequence for bingo fuel. For example, "2000.4" rounds to 2000 and is stored as
        ' 2000.
        If IsNumeric(mxtBingo.Text) Then
            Dim tmp As Integer = CInt(mxtBingo.Text)
            Dim lngValue As String
            lngValue = Format$(tmp, "#0.000000")
            fclsMain.CampICP.BingoFuel = CSng(lngValue) 'Allow for 6 0's
        Else
            mxtBingo.Text = "0"
            fclsMain.CampICP.BingoFuel = CSng("0.000000")
        End If
        ' The data card's bingo field gets the box text, which is "0" if the input was not
        ' numeric.
        fclsMain.cntDataCard.txtBingo.Text = mxtBingo.Text

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub mxtLaser_Leave(sender As Object, e As EventArgs) Handles mxtLaser.Leave

        If Not IsNumeric(mxtLaser.Text) Then _
            mxtLaser.Text = "0"

        ' LaserST is stored as a rounded Integer once invalid text has been replaced by "0".
        fclsMain.CampLaser.LaserST = CInt(mxtLaser.Text)

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    Private Sub mxtLaserCode_Leave(sender As Object, e As EventArgs) Handles mxtLaserCode.Leave

        ' Non-numeric input falls back to 1688, which lies inside the 1111 to 2888 range checked
        ' below.
        If Not IsNumeric(mxtLaserCode.Text) Then _
           mxtLaserCode.Text = "1688"

        ' The minimum is checked before the maximum. A value raised to 1111 cannot then fail the
        ' upper check. For example, 1000 shows a warning and becomes 1111, and 3000 becomes 2888.
        If CDbl(mxtLaserCode.Text) < 1111 Then
            MessageBox.Show("Laser TGP Code minimum: 1111", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mxtLaserCode.Text = CStr(1111)
        End If
        If CDbl(mxtLaserCode.Text) > 2888 Then
            MessageBox.Show("Laser TGP Code maximum: 2888", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mxtLaserCode.Text = CStr(2888)
        End If

        ' The value is in range by this point, so CShort cannot overflow. A fractional entry such
        ' as 1500.6 is still rounded, to 1501.
        fclsMain.CampLaser.LaserCode = CShort(mxtLaserCode.Text)
        ' Copies the clamped text to the data card's first laser code field.
        fclsMain.cntDataCard.txtLaserCode1.Text = mxtLaserCode.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub
    Private Sub mxtLaserLST_Leave(sender As Object, e As EventArgs) Handles mxtLaserLST.Leave

        ' Same fallback and 1111 to 2888 clamping as the TGP code, applied to the LST code.
        If Not IsNumeric(mxtLaserLST.Text) Then _
           mxtLaserLST.Text = "1688"

        If CDbl(mxtLaserLST.Text) < 1111 Then
            MessageBox.Show("Laser LST Code minimum: 1111", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mxtLaserLST.Text = CStr(1111)
        End If
        If CDbl(mxtLaserLST.Text) > 2888 Then
            MessageBox.Show("Laser LST Code maximum: 2888", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mxtLaserLST.Text = CStr(2888)
        End If
        ' Stored as a Short once clamped, and mirrored to the data card's first LST field on the
        ' next line.
        fclsMain.CampLaser.LSTCode = CShort(mxtLaserLST.Text)
        fclsMain.cntDataCard.txtLaserLST1.Text = mxtLaserLST.Text

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' These checkbox handlers change no Camp* value. They refresh the label colours through
    ''' CheckLabelColor and mark the data unsaved.
    ''' </summary>
    Private Sub chbHudIncl_Click(sender As Object, e As EventArgs) Handles chbHudIncl.Click

        CheckLabelColor()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub chbViewsIncl_Click(sender As Object, e As EventArgs) Handles chbViewsIncl.Click
        CheckLabelColor()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub chbMasterArmIncl_Click(sender As Object, e As EventArgs) Handles chbMasterArmIncl.Click
        CheckLabelColor()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub chbSnsrPowerIncl_Click(sender As Object, e As EventArgs) Handles chbSnsrPowerIncl.Click
        CheckLabelColor()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub chbIntLghtIncl_Click(sender As Object, e As EventArgs) Handles chbIntLghtIncl.Click
        CheckLabelColor()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Copies the values in fclsMain into the controls. Each SelectedIndex assignment that changes
    ''' the index raises the matching handler above, which writes the mapped value back and clears
    ''' blnCallsignSaved. For example, a stored Scales of 5 shows index 1, and the handler then
    ''' stores 1.
    ''' </summary>
    Public Sub FillSystemdata()

        ' Does nothing until both this control and the main form report that they have loaded,
        ' because the lists and Camp* objects may not exist yet.
        If Not blnLoaded Or Not fclsMain.blnLoaded Then Exit Sub

        'Hud
        'Color
        If cboColor.Items.Count >= 1 Then cboColor.SelectedIndex = 0

        'Scales
        If fclsMain.CampHud.Scales = 0 Then
            ' Only 0, 1 and 2 are shown as themselves; any other value falls back to index 1.
            cboScales.SelectedIndex = 0
        ElseIf fclsMain.CampHud.Scales = 1 Then
            cboScales.SelectedIndex = 1
        ElseIf fclsMain.CampHud.Scales = 2 Then
            cboScales.SelectedIndex = 2
        Else
            cboScales.SelectedIndex = 1
        End If

        'Brightness
        txtBrightness.Text = CStr(fclsMain.CampHud.Brightness)

        'FPM
        If fclsMain.CampHud.FPM = 0 Then
            cboFPM.SelectedIndex = 0
        ElseIf fclsMain.CampHud.FPM = 1 Then
            cboFPM.SelectedIndex = 1
        ElseIf fclsMain.CampHud.FPM = 2 Then
            cboFPM.SelectedIndex = 2
        Else
            cboFPM.SelectedIndex = 1
        End If

        'DED
        If fclsMain.CampHud.DED = 0 Then '0= Bottom
            ' This reverses the DED mapping used by cboDED: stored 1 goes to index 2 and stored 2
            ' goes to index 1. Unknown values show as Upper.
            cboDED.SelectedIndex = 0
        ElseIf fclsMain.CampHud.DED = 1 Then '1 = Upper
            cboDED.SelectedIndex = 2
        ElseIf fclsMain.CampHud.DED = 2 Then '2= Lower/Center
            cboDED.SelectedIndex = 1
        Else
            cboDED.SelectedIndex = 2
        End If

        If fclsMain.CampHud.Velocity = 0 Then
            cboVelocity.SelectedIndex = 0
        ElseIf fclsMain.CampHud.Velocity = 1 Then
            cboVelocity.SelectedIndex = 1
        ElseIf fclsMain.CampHud.Velocity = 2 Then
            cboVelocity.SelectedIndex = 2
        Else
            cboVelocity.SelectedIndex = 1
        End If
        If fclsMain.CampHud.Alt = 0 Then
            cboAlt.SelectedIndex = 0
        ElseIf fclsMain.CampHud.Alt = 1 Then
            cboAlt.SelectedIndex = 1
        ElseIf fclsMain.CampHud.Alt = 2 Then
            cboAlt.SelectedIndex = 2
        Else
            cboAlt.SelectedIndex = 1
        End If

        'Sym Wheel Pos
        If fclsMain.CampHud.SymWheelPos >= 750 Then 'AAA AUTO
            ' Values from 750 up select AAA AUTO, and lower values select SEMI. If the SEMI
            ' handler then fires, a stored 600 is replaced by 500.
            cboSymWheelPos.SelectedIndex = 0
        ElseIf fclsMain.CampHud.SymWheelPos < 750 Then 'SEMI
            cboSymWheelPos.SelectedIndex = 1
        Else
            cboSymWheelPos.SelectedIndex = 0
        End If

        'ICP
        If fclsMain.CampICP.MasterMode = 0 Then
            cboMasterMode.SelectedIndex = 0
        ElseIf fclsMain.CampICP.MasterMode = 1 Then
            cboMasterMode.SelectedIndex = 1
        ElseIf fclsMain.CampICP.MasterMode = 2 Then
            cboMasterMode.SelectedIndex = 2
        Else
            cboMasterMode.SelectedIndex = 0
        End If

        'Altitude
        mxtALOW_AGL.Text = CStr(fclsMain.CampICP.AlowAGL)
        ' Assigning Text does not raise the Leave handlers, so these fields only display the
        ' values until the user leaves them.
        mxtALOW_MSL.Text = CStr(fclsMain.CampICP.AlowMSL)
        mxtALOW_TF.Text = CStr(fclsMain.CampICP.AlowTFAdv)

        'Manual Wingspan
        mxtWingSpan.Text = CStr(fclsMain.CampICP.ManualWingspan)

        'Bingo
        mxtBingo.Text = CStr(fclsMain.CampICP.BingoFuel)

        'View
        If fclsMain.CampView.WideView = 0 Then
            ' Only 0 and 1 are shown as themselves; any other value shows index 0.
            cboWideView.SelectedIndex = 0
        ElseIf fclsMain.CampView.WideView = 1 Then
            cboWideView.SelectedIndex = 1
        Else
            cboWideView.SelectedIndex = 0
        End If

        'Outsidethecockpit View
        If fclsMain.CampOTW.Mode > 0 Then
            ' The stored mode is converted back to a list position. For example, Mode 3 selects
            ' index 2. Mode 0 or below selects index 0, which the handler then stores as Mode 1.
            cboStartView.SelectedIndex = fclsMain.CampOTW.Mode - 1
        Else
            cboStartView.SelectedIndex = 0
        End If


        'Weapons
        If fclsMain.CampWeapons.MasterArm = 0 Then '0 = SAFE
            ' Reverses the Simulate/Safe/Arm ordering used by cboMasterArm. Unknown values show
            ' Safe.
            cboMasterArm.SelectedIndex = 1
        ElseIf fclsMain.CampWeapons.MasterArm = 1 Then '1 = ARM
            cboMasterArm.SelectedIndex = 2
        ElseIf fclsMain.CampWeapons.MasterArm = 2 Then '2 = SIMULATE
            cboMasterArm.SelectedIndex = 0
        Else
            cboMasterArm.SelectedIndex = 1
        End If

        'Laser
        mxtLaser.Text = CStr(fclsMain.CampLaser.LaserST)
        ' The codes are shown without range checks. Clamping happens only when the user leaves the
        ' field.
        mxtLaserCode.Text = CStr(fclsMain.CampLaser.LaserCode)
        mxtLaserLST.Text = CStr(fclsMain.CampLaser.LSTCode)

        'Sensor Pwr
        If fclsMain.CampSnsr.Ralt = 0 Then
            ' The handler matches on text, so this round trip holds only while index 0 reads ON,
            ' index 1 reads STBY and index 2 reads OFF.
            cboRalt.SelectedIndex = 2
        ElseIf fclsMain.CampSnsr.Ralt = 1 Then
            cboRalt.SelectedIndex = 1
        ElseIf fclsMain.CampSnsr.Ralt = 2 Then
            cboRalt.SelectedIndex = 0
        Else
            cboRalt.SelectedIndex = 2
        End If

        'Interior Lights
        If fclsMain.CampLightning.DED = 0 Then
            ' Same reversed index order for DED brightness. Values outside 0 to 2 show BRT.
            cboDedBrt.SelectedIndex = 2
        ElseIf fclsMain.CampLightning.DED = 1 Then
            cboDedBrt.SelectedIndex = 1
        ElseIf fclsMain.CampLightning.DED = 2 Then
            cboDedBrt.SelectedIndex = 0
        Else
            cboDedBrt.SelectedIndex = 0
        End If

        ' Label colours and the data card are refreshed only after every control has been set.
        CheckLabelColor()

        DoDataCard()

    End Sub
    ''' <summary>
    ''' Creates a saver and writes the HUD, ICP, View, OTW, Weapons and Laser sections to the same
    ''' file, in that order.
    ''' </summary>
    Private Sub SaveSystems(ByVal fName As String)

        Dim clsSave As New clsSaveDTC

        clsSave.SaveCallsign_HUD(fName)
        clsSave.SaveCallsign_ICP(fName)
        clsSave.SaveCallsign_View(fName)
        clsSave.SaveCallsign_OTW(fName)
        clsSave.SaveCallsign_Weapons(fName)
        clsSave.SaveCallsign_Laser(fName)

    End Sub
    ''' <summary>
    ''' Creates a loader and reads each section from fName into fclsMain, then refreshes the
    ''' controls. FillSystemdata must run last so that it sees the newly loaded values.
    ''' </summary>
    Private Sub LoadSystems(ByVal fName As String)

        Dim clsLoad As New clsLoadDTC

        clsLoad.GetCallsignHud(fName)
        clsLoad.GetCallsignIcp(fName)
        clsLoad.GetCallsignView(fName)
        clsLoad.GetCallsignOtw(fName)
        clsLoad.GetCallsignWeapons(fName)
        clsLoad.GetCallsignLaser(fName)
        clsLoad.GetCallsignSnsr(fName)
        clsLoad.GetCallsignLight(fName)

        FillSystemdata()

    End Sub
    Private Sub cboAIM9_Spot_Scan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAIM9_Spot_Scan.SelectedIndexChanged
        ' The AIM and AGM handlers store the raw list position, so a cleared list stores -1.
        fclsMain.CampAIM.SpotScan = cboAIM9_Spot_Scan.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub cboAIM9_TD_BP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAIM9_TD_BP.SelectedIndexChanged
        fclsMain.CampAIM.TD_BP = cboAIM9_TD_BP.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    Private Sub cboAIM120_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAIM120.SelectedIndexChanged
        fclsMain.CampAIM.TargetSize = cboAIM120.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboPower_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPower.SelectedIndexChanged

        fclsMain.CampAGM.Mav_AutoPwr = cboPower.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub cboPowerDir_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPowerDir.SelectedIndexChanged

        ' The stored direction is one higher than the list position, like the OTW mode.
        fclsMain.CampAGM.Mav_AutoPwrDir = cboPowerDir.SelectedIndex + 1

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboPowerWpt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPowerWpt.SelectedIndexChanged

        fclsMain.CampAGM.Mav_AutoPwrWpt = cboPowerWpt.SelectedIndex

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub cboP1_SubMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboP1_SubMode.SelectedIndexChanged

        ' Maps the list position to a submode code and a label for the data card. For example,
        ' index 2 stores 9 and the label DTOS.
        Select Case cboP1_SubMode.SelectedIndex

            Case 0
                fclsMain.CampAGB.Profile1.Submode = 8
                fclsMain.cntDataCard.strSubMode1 = "CCRP"

            Case 1
                fclsMain.CampAGB.Profile1.Submode = 7
                fclsMain.cntDataCard.strSubMode1 = "CCIP"

            Case 2
                fclsMain.CampAGB.Profile1.Submode = 9
                fclsMain.cntDataCard.strSubMode1 = "DTOS"

            Case 3
                fclsMain.CampAGB.Profile1.Submode = 10
                fclsMain.cntDataCard.strSubMode1 = "LADD"
        End Select

        ' Runs even when no case matched (index -1). In that case the data card is redrawn with
        ' the previous submode and label.
        fclsMain.cntDataCard.FillDataCard()

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
End Class
