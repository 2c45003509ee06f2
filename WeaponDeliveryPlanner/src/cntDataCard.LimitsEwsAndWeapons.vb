' Event handlers on the data card control that take user edits to flight limits, EWS program
' comments, formations, laser codes and weapon delivery programs 1 and 2, and save them into the
' shared campaign objects held by fclsMain (CampICP, CampEWS, CampLaser, CampAGB). Each Leave
' handler checks the text, clamps it or falls back to a default, and stores the result. Most of
' them also copy the text into the matching field of fclsMain.cntDTC, so both controls show the
' same value. Every save ends by clearing cntDTC.blnCallsignSaved and calling Check_Saved_Status,
' in that order, so the DTC shows unsaved changes. Click handlers instead show or hide the
' dropdown pickers overlaid on the card.
#Region " Option Statements "

Option Strict On
Option Explicit On
Option Infer Off
Option Compare Binary

#End Region

#Region " Imports Statements "

Imports System.Data.OleDb
Imports System.Math
Imports DorveTo.WindowsAPI
Imports BMSTools
Imports DorveTo.MILDial
Imports DorveTo.STPT
Imports DorveTo.ODU_IR
Imports DorveTo.Settings

#End Region

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Opens the formation picker as a modal dialog, seeded with the current text, so the picker
    ''' starts on the existing formation rather than a blank one.
    ''' </summary>
    Private Sub txtFormation21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation21.Click
        ' DESCRIPTION: Call the Formation picker function
        Dim i_Formation As New fclsFormation 'Formation 
        
        'initialize 
        i_Formation.Formation = txtFormation21.Text
        ' ShowDialog blocks until the picker closes, so the DialogResult and Formation read below
        ' are always the picker's final values.
        i_Formation.ShowDialog()

        If i_Formation.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation21.Text = i_Formation.Formation

            ' When the user asked to apply the choice to every flight member, the chosen formation
            ' is also passed to SetAllFormationsSame, after this box has already been updated.
            If i_Formation.blnSetAll Then SetAllFormationsSame(i_Formation.Formation)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' explicitly; a cancelled dialog is disposed too, leaving the text unchanged.
        i_Formation.Dispose()

    End Sub
    ''' <summary>
    ''' Same flow as the first formation box, for the second one; the blnSetAll path shares the same
    ''' SetAllFormationsSame call.
    ''' </summary>
    Private Sub txtFormation22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation22.Click
        ' DESCRIPTION: Call the Formation picker function
        Dim i_Formation As New fclsFormation 'Formation 

        'initialize 
        i_Formation.Formation = txtFormation22.Text
        i_Formation.ShowDialog()

        If i_Formation.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation22.Text = i_Formation.Formation

            If i_Formation.blnSetAll Then SetAllFormationsSame(i_Formation.Formation)
        End If
        i_Formation.Dispose()

    End Sub
    ''' <summary>
    ''' Same flow for the third formation box.
    ''' </summary>
    Private Sub txtFormation23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation23.Click
        ' DESCRIPTION: Call the Formation picker function
        Dim i_Formation As New fclsFormation 'Formation 

        'initialize 
        i_Formation.Formation = txtFormation23.Text
        i_Formation.ShowDialog()

        If i_Formation.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation23.Text = i_Formation.Formation

            If i_Formation.blnSetAll Then SetAllFormationsSame(i_Formation.Formation)
        End If
        i_Formation.Dispose()

    End Sub
    ''' <summary>
    ''' Same flow for the fourth formation box.
    ''' </summary>
    Private Sub txtFormation24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation24.Click
        ' DESCRIPTION: Call the Formation picker function
        Dim i_Formation As New fclsFormation 'Formation 

        'initialize 
        i_Formation.Formation = txtFormation24.Text
        i_Formation.ShowDialog()

        If i_Formation.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation24.Text = i_Formation.Formation

            If i_Formation.blnSetAll Then SetAllFormationsSame(i_Formation.Formation)
        End If
        i_Formation.Dispose()

    End Sub

    Private Sub txtALOW_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtALOW.Leave
        ' DESC:  Save the ALOW AGL
        ALOWLeave()
    End Sub
    ''' <summary>
    ''' Stores the ALOW floor in feet AGL; any non-numeric entry, including an empty box, is
    ''' replaced by 0 in both the text and CampICP, so the stored value is never left stale.
    ''' </summary>
    Private Sub ALOWLeave()
        If IsNumeric(txtALOW.Text) Then
            fclsMain.CampICP.AlowAGL = CSng(txtALOW.Text) 'FEET AGL
        Else
            ' The box is reset first and the value is then parsed back from it, so the text,
            ' CampICP and the DTC copy all end up showing 0.
            txtALOW.Text = CStr(0)
            fclsMain.CampICP.AlowAGL = CSng(txtALOW.Text) 'FEET AGL
        End If

        ' TRANSFER TEXT TO DTC
        fclsMain.cntDTC.mxtALOW_AGL.Text = txtALOW.Text
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        ' Clearing blnCallsignSaved before this call is what lets Check_Saved_Status show the data
        ' as unsaved.
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    Private Sub txtMSL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMSL.Leave
        ' DESC:  Save the ALOW Missile Seperation Line
        MSLLeave()
    End Sub
    ''' <summary>
    ''' Handles the missile separation line the same way as ALOW, except that CInt rounds to a whole
    ''' number, so "1234.6" is stored as 1235 while the box keeps the typed text.
    ''' </summary>
    Private Sub MSLLeave()
        If IsNumeric(txtMSL.Text) Then
            fclsMain.CampICP.AlowMSL = CInt(txtMSL.Text) 'MISSILE SEPARATION LINE
        Else
            txtMSL.Text = "0"
            fclsMain.CampICP.AlowMSL = CInt(txtMSL.Text) 'MISSILE SEPARATION LINE
        End If

        ' TRANSFER TEXT TO DTC
        fclsMain.cntDTC.mxtALOW_MSL.Text = txtMSL.Text
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub

    Private Sub txtBingo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBingo.Leave
        ' DESC:  Save the BingoFuel
        BingoLeave()
    End Sub
    ''' <summary>
    ''' Bingo fuel falls back to 1500 instead of 0 when the entry is not numeric; a numeric entry is
    ''' stored as typed with no range check, so negative values pass through.
    ''' </summary>
    Private Sub BingoLeave()
        If IsNumeric(txtBingo.Text) Then
            fclsMain.CampICP.BingoFuel = CSng(txtBingo.Text) 'BINGO FUEL
        Else
            ' Text and stored value are set separately here, so both must be changed together if
            ' this default changes.
            txtBingo.Text = "1500" 'BINGO FUEL
            fclsMain.CampICP.BingoFuel = 1500 'BINGO FUEL
        End If

        ' TRANSFER TEXT TO DTC
        fclsMain.cntDTC.mxtBingo.Text = txtBingo.Text
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' EWS program comments are free text with no validation; box N maps to CampEWS.Program(N-1),
    ''' so this first box writes index 0.
    ''' </summary>
    Private Sub txtEws1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEws1.Leave
        strEws1 = txtEws1.Text
        ' Also kept in the strEws1 field, so later code can read the comment without going through
        ' CampEWS.
        fclsMain.CampEWS.Program(0).Comment = strEws1
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Second EWS comment, written to Program index 1.
    ''' </summary>
    Private Sub txtEws2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEws2.Leave
        strEws2 = txtEws2.Text
        fclsMain.CampEWS.Program(1).Comment = strEws2
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Third EWS comment, written to Program index 2.
    ''' </summary>
    Private Sub txtEws3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEws3.Leave
        strEws3 = txtEws3.Text
        fclsMain.CampEWS.Program(2).Comment = strEws3
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Fourth EWS comment, written to Program index 3.
    ''' </summary>
    Private Sub txtEws4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEws4.Leave
        strEws4 = txtEws4.Text
        fclsMain.CampEWS.Program(3).Comment = strEws4
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Fifth EWS comment, written to Program index 4.
    ''' </summary>
    Private Sub txtEws5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEws5.Leave
        strEws5 = txtEws5.Text
        fclsMain.CampEWS.Program(4).Comment = strEws5
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Sixth EWS comment, written to Program index 5; unlike the limits above, these comments are
    ''' not copied to a DTC text field.
    ''' </summary>
    Private Sub txtEws6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEws6.Leave
        strEws6 = txtEws6.Text
        fclsMain.CampEWS.Program(5).Comment = strEws6
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Toggles the four release type buttons as a group, using btnPopUp's visibility as the state
    ''' for all four, so they open and close together on alternate clicks.
    ''' </summary>
    Private Sub txtWpn_AttackType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_AttackType.Click
        ' DESCRIPTION: Open/Close the Release Type Drop down menus.
        If btnPopUp.Visible = True Then
            btnPopUp.Visible = False
            btnHADB.Visible = False
            btnTOSS.Visible = False
            btnNone.Visible = False
        Else
            btnPopUp.Visible = True
            btnHADB.Visible = True
            btnTOSS.Visible = True
            btnNone.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Before showing the program 1 submode picker, its selection is copied from the DTC combo so
    ''' the picker opens on the saved choice.
    ''' </summary>
    Private Sub txtWpn_Mode1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWpn_SubMode1.Click
        'DESCRIPTION: Opens Program 1, Submode dropdown
        ''show submode1
        cboSubMode1.SelectedIndex = fclsMain.cntDTC.cboP1_SubMode.SelectedIndex
        cboSubMode1.Visible = True
        btnSubMode1.Visible = True

        ''Hide the others
        cboFuze1.Visible = False
        cboSGL_PAIR1.Visible = False
        btnFuse1.Visible = False
        btnSGL_PAIR1.Visible = False
        cboFuze2.Visible = False
        cboSGL_PAIR2.Visible = False
        btnFuse2.Visible = False
        btnSGL_PAIR2.Visible = False
    End Sub
    ''' <summary>
    ''' Opens the program 1 fuze picker in the same way, seeded from cboP1_Fuze, and hides the
    ''' submode and single/pair pickers of both programs.
    ''' </summary>
    Private Sub txtWpn_Fuse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWpn_Fuse1.Click
        'DESCRIPTION: Opens Program 1, Fuze dropdown
        ''show Fuze1
        cboFuze1.SelectedIndex = fclsMain.cntDTC.cboP1_Fuze.SelectedIndex
        cboFuze1.Visible = True
        btnFuse1.Visible = True

        ''Hide the others
        cboSubMode1.Visible = False
        cboSGL_PAIR1.Visible = False
        btnSubMode1.Visible = False
        btnSGL_PAIR1.Visible = False
        cboSubMode2.Visible = False
        cboSGL_PAIR2.Visible = False
        btnSubMode2.Visible = False
        btnSGL_PAIR2.Visible = False
    End Sub
    ''' <summary>
    ''' Arm delay is entered in seconds, clamped to 0 to 10, and stored in CampAGB as hundredths;
    ''' for example "2.5" becomes 250, formatted as "250.000000" and saved as 250.
    ''' </summary>
    Private Sub txtWpn_ArmDly1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_ArmDly1.Leave
        'DESCRIPTION:  Save & display the program one armdelay

        Dim intArmDly As Double
        Dim strArmDly As String
        If IsNumeric(txtWpn_ArmDly1.Text) Then
            intArmDly = CDbl(txtWpn_ArmDly1.Text) 'SECONDS (0.00 - 10.00)
            ' Only out-of-range entries are rewritten with two decimals; an in-range entry keeps
            ' the user's own text, and that text is what gets copied to the DTC.
            If intArmDly < 0 Then
                intArmDly = 0
                txtWpn_ArmDly1.Text = "00.00"
            ElseIf intArmDly > 10 Then
                intArmDly = 10
                txtWpn_ArmDly1.Text = "10.00"
            End If
            intArmDly = intArmDly * 100
            ' The value goes through a fixed six-decimal string before CSng; for 0 the "###" part
            ' prints no digits, giving ".000000", which CSng still reads as 0.
            strArmDly = Format$(intArmDly, "###.000000")

            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP1_C1_AD1.Text = txtWpn_ArmDly1.Text
        Else
            ' A non-numeric entry is replaced by the DTC copy, which must already hold numeric
            ' text or the CDbl below throws.
            txtWpn_ArmDly1.Text = fclsMain.cntDTC.mxtP1_C1_AD1.Text
            intArmDly = CDbl(txtWpn_ArmDly1.Text) * 100
            strArmDly = Format$(intArmDly, "###.000000")
        End If


        ' Both branches end here, so CampAGB always gets the value in hundredths no matter which
        ' path produced it.
        fclsMain.CampAGB.Profile1.C1_AD1 = CSng(strArmDly)

        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Burst altitude is rounded to whole feet by CInt and clamped to 0 to 5000; for example "7200"
    ''' becomes 5000 in the box, the DTC copy and CampAGB.
    ''' </summary>
    Private Sub txtWpn_BA1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_BA1.Leave
        'DESCRIPTION: Save the program one burst altitude
        '             (text only)
        Dim intBurstAlt As Integer

        If IsNumeric(txtWpn_BA1.Text) Then
            intBurstAlt = CInt(txtWpn_BA1.Text) 'FEET
            If intBurstAlt < 0 Then
                intBurstAlt = 0
                txtWpn_BA1.Text = CStr(intBurstAlt)

            ElseIf intBurstAlt > 5000 Then
                intBurstAlt = 5000
                txtWpn_BA1.Text = CStr(intBurstAlt)
            End If
            'Transfer the text to DTC
            fclsMain.cntDTC.mxtP1_C2_BA.Text = CStr(intBurstAlt)
        Else
            ' On bad input the previous value is taken back from the DTC copy, which must be
            ' numeric text for the CInt at the end of the method.
            txtWpn_BA1.Text = fclsMain.cntDTC.mxtP1_C2_BA.Text
        End If

        ' The stored value is parsed again from the box, not taken from intBurstAlt; "123.7" stays
        ' in the box but still rounds to 124, matching the DTC copy.
        fclsMain.CampAGB.Profile1.C2_BA = CInt(txtWpn_BA1.Text)


        'And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Release angle is rounded by CInt and clamped to 0 to 90 degrees; for example "-10" becomes 0
    ''' and "120" becomes 90.
    ''' </summary>
    Private Sub txtWpn_RelAngle1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_RelAngle1.Leave
        'DESCRIPTION: Save the Program one release angle
        '             (text only)
        Dim intRelAngle As Integer
        If IsNumeric(txtWpn_RelAngle1.Text) Then
            intRelAngle = CInt(txtWpn_RelAngle1.Text)
            If intRelAngle < 0 Then
                intRelAngle = 0
                txtWpn_RelAngle1.Text = CStr(intRelAngle)

            ElseIf intRelAngle > 90 Then
                intRelAngle = 90
                txtWpn_RelAngle1.Text = CStr(intRelAngle)
            End If

            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP1_Angle.Text = txtWpn_RelAngle1.Text
        Else
            ' Restores the last saved angle from the DTC when the entry is not numeric.
            txtWpn_RelAngle1.Text = fclsMain.cntDTC.mxtP1_Angle.Text
        End If

        ' Parsed from the box text, which in the numeric branch equals what was just copied to the
        ' DTC.
        fclsMain.CampAGB.Profile1.Release_Angle = CInt(txtWpn_RelAngle1.Text)

        'And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Opens the program 1 single/pair picker, seeded from cboP1_SGL_PAIR, and hides the submode
    ''' and fuze pickers of both programs.
    ''' </summary>
    Private Sub txtWpn_SGLPAIR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWpn_SGLPAIR1.Click
        'DESCRIPTION: Opens Program 1 sgl pair dropdown
        ''show the Sgl_pair1
        cboSGL_PAIR1.SelectedIndex = fclsMain.cntDTC.cboP1_SGL_PAIR.SelectedIndex
        cboSGL_PAIR1.Visible = True
        btnSGL_PAIR1.Visible = True

        ''Hide the others
        cboSubMode1.Visible = False
        cboFuze1.Visible = False
        btnSubMode1.Visible = False
        btnFuse1.Visible = False
        cboSubMode2.Visible = False
        cboFuze2.Visible = False
        btnSubMode2.Visible = False
        btnFuse2.Visible = False
    End Sub
    ''' <summary>
    ''' Ripple count has no range check when numeric; CInt rounds it, and the typed text goes to the
    ''' DTC unchanged.
    ''' </summary>
    Private Sub txtWpn_Ripple1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_Ripple1.Leave
        'DESCRIPTION: Save the number of bombs that will be released at
        '             once in numeric format

        Dim intProgPulse As Integer
        If IsNumeric(txtWpn_Ripple1.Text) Then
            intProgPulse = CInt(txtWpn_Ripple1.Text)
            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP1_Pulse.Text = txtWpn_Ripple1.Text
        Else
            ' Falls back to the DTC pulse text, which must be numeric for this CInt to succeed.
            intProgPulse = CInt(fclsMain.cntDTC.mxtP1_Pulse.Text)
            ' A stored -1 is saved to CampAGB as 0, but the box still shows the DTC text "-1", so
            ' text and stored value can differ in this case.
            If intProgPulse = -1 Then intProgPulse = 0
            txtWpn_Ripple1.Text = fclsMain.cntDTC.mxtP1_Pulse.Text
        End If

        ' Written after both branches, so it holds either the typed count or the adjusted DTC
        ' value.
        fclsMain.CampAGB.Profile1.Release_Pulse = intProgPulse

        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Pulse spacing is rounded to whole feet and clamped to 0 to 500, and the clamped number is
    ''' what is sent to the DTC.
    ''' </summary>
    Private Sub txtWpn_Space1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_Space1.Leave
        'DESCRIPTION:  Save the Pulse seperation (ITR) of the program 1 release
        Dim intPulseSep As Integer
        If IsNumeric(txtWpn_Space1.Text) Then
            intPulseSep = CInt(txtWpn_Space1.Text) 'feet
            If intPulseSep < 0 Then
                intPulseSep = 0
                txtWpn_Space1.Text = CStr(intPulseSep)

            ElseIf intPulseSep > 500 Then
                intPulseSep = 500
                txtWpn_Space1.Text = CStr(intPulseSep)
            End If

            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP1_Spacing.Text = CStr(intPulseSep)
        Else
            ' A non-numeric entry is replaced by the DTC spacing, which then feeds the CInt below.
            txtWpn_Space1.Text = fclsMain.cntDTC.mxtP1_Spacing.Text
        End If

        fclsMain.CampAGB.Profile1.Release_Spacing = CInt(txtWpn_Space1.Text)

        'And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' The LST code is first checked to be above 0 and at most 9999 so CShort cannot overflow;
    ''' anything else, or non-numeric text, becomes 1688.
    ''' </summary>
    Private Sub txtLaserLST1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLaserLST1.Leave
        'DESCRIPTION:  Save the display LST
        Dim sngCode As Short
        If IsNumeric(txtLaserLST1.Text) Then
            ' Both comparisons are always evaluated because And does not short-circuit; since
            ' IsNumeric has already passed, neither CDbl call can fail.
            If CDbl(txtLaserLST1.Text) > 0 And CDbl(txtLaserLST1.Text) <= 9999 Then
                sngCode = CShort(txtLaserLST1.Text)
            Else
                sngCode = 1688
                txtLaserLST1.Text = CStr(sngCode)
            End If
        Else
            sngCode = 1688
            txtLaserLST1.Text = CStr(sngCode)
        End If

        ' Only values from 1 to 9999 reach this check; for example "50" gives a warning and
        ' becomes 1111, while "12000" becomes 1688 silently.
        If sngCode < 1111 Then
            MessageBox.Show("Laser LST Code minimum: 1111", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            sngCode = 1111
            txtLaserLST1.Text = CStr(sngCode)
        End If
        ' The upper limit uses the same pattern; for example "2999" triggers the warning and is
        ' stored as 2888.
        If sngCode > 2888 Then
            MessageBox.Show("Laser LST Code maximum: 2888", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            sngCode = 2888
            txtLaserLST1.Text = CStr(sngCode)
        End If

        'Save data
        fclsMain.CampLaser.LSTCode = sngCode
        ' The DTC text is rebuilt from the stored LSTCode, so it always shows the final clamped
        ' code and not the raw entry.
        fclsMain.cntDTC.mxtLaserLST.Text = CStr(fclsMain.CampLaser.LSTCode)
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Uses the same validation as the LST code, with the same 1688 default and 1111 to 2888
    ''' limits, but saves the result to LaserCode.
    ''' </summary>
    Private Sub txtLaserCode1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLaserCode1.Leave
        'DESCRIPTION:  Save the desired laser code that will
        'be displayed by the program off of the next line
        Dim sngCode As Short
        If IsNumeric(txtLaserCode1.Text) Then
            If CDbl(txtLaserCode1.Text) > 0 And CDbl(txtLaserCode1.Text) <= 9999 Then
                sngCode = CShort(txtLaserCode1.Text)
            Else
                sngCode = 1688
                txtLaserCode1.Text = CStr(sngCode)
            End If
        Else
            sngCode = 1688
            txtLaserCode1.Text = CStr(sngCode)
        End If

        ' Only the message text differs from the LST handler, so the two limit checks have to be
        ' kept in step by hand.
        If sngCode < 1111 Then
            MessageBox.Show("Laser TGP Code minimum: 1111", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            sngCode = 1111
            txtLaserCode1.Text = CStr(sngCode)
        End If
        If sngCode > 2888 Then
            MessageBox.Show("Laser TGP Code maximum: 2888", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            sngCode = 2888
            txtLaserCode1.Text = CStr(sngCode)
        End If

        'Save data

        fclsMain.CampLaser.LaserCode = sngCode
        fclsMain.cntDTC.mxtLaserCode.Text = CStr(fclsMain.CampLaser.LaserCode)
        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Program 2 submode picker, seeded from cboP2_SubMode; it hides the fuze and single/pair
    ''' pickers of both programs.
    ''' </summary>
    Private Sub txtWpn_Mode2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWpn_SubMode2.Click
        'DESCRIPTION: Opens Program 2, Submode dropdown
        ''show submode2
        cboSubMode2.SelectedIndex = fclsMain.cntDTC.cboP2_SubMode.SelectedIndex
        cboSubMode2.Visible = True
        btnSubMode2.Visible = True

        ''Hide the others
        cboFuze1.Visible = False
        cboSGL_PAIR1.Visible = False
        btnFuse1.Visible = False
        btnSGL_PAIR1.Visible = False
        cboFuze2.Visible = False
        cboSGL_PAIR2.Visible = False
        btnFuse2.Visible = False
        btnSGL_PAIR2.Visible = False
    End Sub
    ''' <summary>
    ''' Program 2 fuze picker, seeded from cboP2_Fuze; it hides the submode and single/pair pickers
    ''' of both programs.
    ''' </summary>
    Private Sub txtWpn_Fuse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWpn_Fuse2.Click
        'DESCRIPTION: Opens Program 2, Fuze dropdown
        ''show Fuze2
        cboFuze2.SelectedIndex = fclsMain.cntDTC.cboP2_Fuze.SelectedIndex
        cboFuze2.Visible = True
        btnFuse2.Visible = True

        ''Hide the others
        cboSubMode1.Visible = False
        cboSGL_PAIR1.Visible = False
        btnSubMode1.Visible = False
        btnSGL_PAIR1.Visible = False
        cboSubMode2.Visible = False
        cboSGL_PAIR2.Visible = False
        btnSubMode2.Visible = False
        btnSGL_PAIR2.Visible = False
    End Sub
    ''' <summary>
    ''' Same arm delay conversion as program 1, writing to Profile2 and the P2 DTC field; for
    ''' example "12" is clamped to 10, shown as "10.00" and stored as 1000.
    ''' </summary>
    Private Sub txtWpn_ArmDly2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_ArmDly2.Leave
        'DESCRIPTION:  Save & display the program two armdelay
        Dim intArmDly As Double
        Dim strArmDly As String
        If IsNumeric(txtWpn_ArmDly2.Text) Then
            intArmDly = CDbl(txtWpn_ArmDly2.Text) 'SECONDS (0.00 - 10.00)
            If intArmDly < 0 Then
                intArmDly = 0
                txtWpn_ArmDly2.Text = "00.00"
            ElseIf intArmDly > 10 Then
                intArmDly = 10
                txtWpn_ArmDly2.Text = "10.00"
            End If

            intArmDly = intArmDly * 100
            strArmDly = Format$(intArmDly, "###.000000")

            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP2_C1_AD1.Text = txtWpn_ArmDly2.Text
        Else
            ' Depends on the program 2 DTC arm delay text being numeric, as the program 1 handler
            ' does.
            txtWpn_ArmDly2.Text = fclsMain.cntDTC.mxtP2_C1_AD1.Text
            intArmDly = CDbl(txtWpn_ArmDly2.Text) * 100
            strArmDly = Format$(intArmDly, "###.000000")
        End If

        fclsMain.CampAGB.Profile2.C1_AD1 = CSng(strArmDly)

        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Program 2 burst altitude, using the same 0 to 5000 feet clamp and DTC fallback as program 1.
    ''' </summary>
    Private Sub txtWpn_BA2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_BA2.Leave
        'DESCRIPTION: Save the program two burst altitude
        '             (text only)
        Dim intBurstAlt As Integer

        If IsNumeric(txtWpn_BA2.Text) Then
            intBurstAlt = CInt(txtWpn_BA2.Text) 'FEET
            If intBurstAlt < 0 Then
                intBurstAlt = 0
                txtWpn_BA2.Text = CStr(intBurstAlt)

            ElseIf intBurstAlt > 5000 Then
                intBurstAlt = 5000
                txtWpn_BA2.Text = CStr(intBurstAlt)
            End If
            'Transfer the text to DTC
            fclsMain.cntDTC.mxtP2_C2_BA.Text = CStr(intBurstAlt)
        Else
            txtWpn_BA2.Text = fclsMain.cntDTC.mxtP2_C2_BA.Text
        End If

        fclsMain.CampAGB.Profile2.C2_BA = CInt(txtWpn_BA2.Text)

        'And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Program 2 release angle, using the same 0 to 90 degree clamp and DTC fallback as program 1.
    ''' </summary>
    Private Sub txtWpn_RelAngle2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_RelAngle2.Leave
        'DESCRIPTION: Save the Program Two release angle
        '             (text only)
        Dim intRelAngle As Integer
        If IsNumeric(txtWpn_RelAngle2.Text) Then
            intRelAngle = CInt(txtWpn_RelAngle2.Text)
            If intRelAngle < 0 Then
                intRelAngle = 0
                txtWpn_RelAngle2.Text = CStr(intRelAngle)

            ElseIf intRelAngle > 90 Then
                intRelAngle = 90
                txtWpn_RelAngle2.Text = CStr(intRelAngle)
            End If

            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP2_Angle.Text = txtWpn_RelAngle2.Text
        Else
            txtWpn_RelAngle2.Text = fclsMain.cntDTC.mxtP2_Angle.Text
        End If

        fclsMain.CampAGB.Profile2.Release_Angle = CInt(txtWpn_RelAngle2.Text)

        'And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Program 2 single/pair picker, seeded from cboP2_SGL_PAIR, hiding the submode and fuze
    ''' pickers of both programs.
    ''' </summary>
    Private Sub txtWpn_SGLPAIR2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWpn_SGLPAIR2.Click
        'DESCRIPTION: Opens Program 2 sgl pair dropdown
        ''show the Sgl_pair2
        cboSGL_PAIR2.SelectedIndex = fclsMain.cntDTC.cboP2_SGL_PAIR.SelectedIndex
        cboSGL_PAIR2.Visible = True
        btnSGL_PAIR2.Visible = True

        ''Hide the others
        cboSubMode1.Visible = False
        cboFuze1.Visible = False
        btnSubMode1.Visible = False
        btnFuse1.Visible = False
        cboSubMode2.Visible = False
        cboFuze2.Visible = False
        btnSubMode2.Visible = False
        btnFuse2.Visible = False

    End Sub
    ''' <summary>
    ''' Program 2 ripple count, with the same handling as program 1, including saving a stored -1 as
    ''' 0.
    ''' </summary>
    Private Sub txtWpn_Ripple2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_Ripple2.Leave
        'DESCRIPTION: Save the number of bombs that will be released at
        '             once in numeric format

        Dim intProgPulse As Integer
        If IsNumeric(txtWpn_Ripple2.Text) Then
            intProgPulse = CInt(txtWpn_Ripple2.Text)
            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP2_Pulse.Text = txtWpn_Ripple2.Text
        Else
            intProgPulse = CInt(fclsMain.cntDTC.mxtP2_Pulse.Text)
            If intProgPulse = -1 Then intProgPulse = 0
            txtWpn_Ripple2.Text = fclsMain.cntDTC.mxtP2_Pulse.Text
        End If

        fclsMain.CampAGB.Profile2.Release_Pulse = intProgPulse

        ' And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Program 2 pulse spacing, clamped to 0 to 500 feet before it is sent to the DTC and Profile2.
    ''' </summary>
    Private Sub txtWpn_Space2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWpn_Space2.Leave
        'DESCRIPTION:  Save the Pulse seperation (ITR) of the program 2 release
        Dim intPulseSep As Integer
        If IsNumeric(txtWpn_Space2.Text) Then
            intPulseSep = CInt(txtWpn_Space2.Text) 'feet
            If intPulseSep < 0 Then
                intPulseSep = 0
                txtWpn_Space2.Text = CStr(intPulseSep)

            ElseIf intPulseSep > 500 Then
                intPulseSep = 500
                txtWpn_Space2.Text = CStr(intPulseSep)
            End If

            ' TRANSFER TEXT TO DTC
            fclsMain.cntDTC.mxtP2_Spacing.Text = CStr(intPulseSep)
        Else
            txtWpn_Space2.Text = fclsMain.cntDTC.mxtP2_Spacing.Text
        End If

        fclsMain.CampAGB.Profile2.Release_Spacing = CInt(txtWpn_Space2.Text)

        'And change font to red
        fclsMain.cntDTC.blnCallsignSaved = False
        ' As in every Leave handler here, the unsaved flag is set after the data is written, so
        ' Check_Saved_Status always sees the finished change.
        fclsMain.cntDTC.Check_Saved_Status()
    End Sub

End Class
