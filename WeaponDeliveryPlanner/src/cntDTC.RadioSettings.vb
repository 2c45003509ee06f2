' Holds the radio and navigation handlers of the cntDTC user control. Preset buttons fill the
' twenty UHF and twenty VHF channels of fclsMain.CampRadio, along with the labels and text boxes
' that show them. File buttons load .rad files from the program's Files\Radio folder or go through
' Open_File and Save_File. TACAN, ILS and preset controls hand edits on to ArrayComms. Shared
' state lives in fclsMain.CampRadio, fclsMain.CampComm and the control's strSide and
' blnCallsignSaved fields. Handlers that load, reset or reselect data end by clearing
' blnCallsignSaved and then calling Check_Saved_Status, in that order, so the status check sees
' the data as unsaved.
Imports System.IO

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "Control Events"

    'Presets
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        'DEFAULT
        strSide = "Blue"

        ' The default preset sets strSide to Blue without reading Blue.rad. It then overwrites all
        ' twenty UHF channels with fixed values before the question below is asked, so answering
        ' No keeps the old comments but not the old frequencies.
        fclsMain.CampRadio.UHF(1) = 297500
        fclsMain.CampRadio.UHF(2) = 381300
        fclsMain.CampRadio.UHF(3) = 275800
        fclsMain.CampRadio.UHF(4) = 294700
        fclsMain.CampRadio.UHF(5) = 279600
        fclsMain.CampRadio.UHF(6) = 349000
        fclsMain.CampRadio.UHF(7) = 377100
        fclsMain.CampRadio.UHF(8) = 292200
        fclsMain.CampRadio.UHF(9) = 264600
        fclsMain.CampRadio.UHF(10) = 286400
        fclsMain.CampRadio.UHF(11) = 354400
        fclsMain.CampRadio.UHF(12) = 269100
        fclsMain.CampRadio.UHF(13) = 307300
        fclsMain.CampRadio.UHF(14) = 377200
        fclsMain.CampRadio.UHF(15) = 354000
        fclsMain.CampRadio.UHF(16) = 318100
        fclsMain.CampRadio.UHF(17) = 359300
        fclsMain.CampRadio.UHF(18) = 324500
        fclsMain.CampRadio.UHF(19) = 339100
        fclsMain.CampRadio.UHF(20) = 280500

        ' Each label shows the stored value divided by 1000 with three decimals. For example,
        ' 297500 / 1000 = 297.5, and the "#0.000" format shows it as 297.500. VB's "/" operator
        ' always gives a Double, so no part of the value is lost by integer division.
        lblUHF_Val_1.Text = Format((fclsMain.CampRadio.UHF(1) / 1000), "#0.000")
        lblUHF_Val_2.Text = Format((fclsMain.CampRadio.UHF(2) / 1000), "#0.000")
        lblUHF_Val_3.Text = Format((fclsMain.CampRadio.UHF(3) / 1000), "#0.000")
        lblUHF_Val_4.Text = Format((fclsMain.CampRadio.UHF(4) / 1000), "#0.000")
        lblUHF_Val_5.Text = Format((fclsMain.CampRadio.UHF(5) / 1000), "#0.000")
        lblUHF_Val_6.Text = Format((fclsMain.CampRadio.UHF(6) / 1000), "#0.000")
        lblUHF_Val_7.Text = Format((fclsMain.CampRadio.UHF(7) / 1000), "#0.000")
        lblUHF_Val_8.Text = Format((fclsMain.CampRadio.UHF(8) / 1000), "#0.000")
        lblUHF_Val_9.Text = Format((fclsMain.CampRadio.UHF(9) / 1000), "#0.000")
        lblUHF_Val_10.Text = Format((fclsMain.CampRadio.UHF(10) / 1000), "#0.000")
        lblUHF_Val_11.Text = Format((fclsMain.CampRadio.UHF(11) / 1000), "#0.000")
        lblUHF_Val_12.Text = Format((fclsMain.CampRadio.UHF(12) / 1000), "#0.000")
        lblUHF_Val_13.Text = Format((fclsMain.CampRadio.UHF(13) / 1000), "#0.000")
        lblUHF_Val_14.Text = Format((fclsMain.CampRadio.UHF(14) / 1000), "#0.000")
        lblUHF_Val_15.Text = Format((fclsMain.CampRadio.UHF(15) / 1000), "#0.000")
        lblUHF_Val_16.Text = Format((fclsMain.CampRadio.UHF(16) / 1000), "#0.000")
        lblUHF_Val_17.Text = Format((fclsMain.CampRadio.UHF(17) / 1000), "#0.000")
        lblUHF_Val_18.Text = Format((fclsMain.CampRadio.UHF(18) / 1000), "#0.000")
        lblUHF_Val_19.Text = Format((fclsMain.CampRadio.UHF(19) / 1000), "#0.000")
        lblUHF_Val_20.Text = Format((fclsMain.CampRadio.UHF(20) / 1000), "#0.000")


        ' VHF channels use the same scaling. For example, 132875 / 1000 gives 132.875, which uses
        ' all three displayed decimals, and 120000 shows as 120.000.
        fclsMain.CampRadio.VHF(1) = 138050
        fclsMain.CampRadio.VHF(2) = 138100
        fclsMain.CampRadio.VHF(3) = 138200
        fclsMain.CampRadio.VHF(4) = 126200
        fclsMain.CampRadio.VHF(5) = 134250
        fclsMain.CampRadio.VHF(6) = 133150
        fclsMain.CampRadio.VHF(7) = 132350
        fclsMain.CampRadio.VHF(8) = 126150
        fclsMain.CampRadio.VHF(9) = 132875
        fclsMain.CampRadio.VHF(10) = 132325
        fclsMain.CampRadio.VHF(11) = 132575
        fclsMain.CampRadio.VHF(12) = 121200
        fclsMain.CampRadio.VHF(13) = 119500
        fclsMain.CampRadio.VHF(14) = 120100
        fclsMain.CampRadio.VHF(15) = 134100
        fclsMain.CampRadio.VHF(16) = 126800
        fclsMain.CampRadio.VHF(17) = 120000
        fclsMain.CampRadio.VHF(18) = 141800
        fclsMain.CampRadio.VHF(19) = 123700
        fclsMain.CampRadio.VHF(20) = 121700

        lblVHF_Val_1.Text = Format((fclsMain.CampRadio.VHF(1) / 1000), "#0.000")
        lblVHF_Val_2.Text = Format((fclsMain.CampRadio.VHF(2) / 1000), "#0.000")
        lblVHF_Val_3.Text = Format((fclsMain.CampRadio.VHF(3) / 1000), "#0.000")
        lblVHF_Val_4.Text = Format((fclsMain.CampRadio.VHF(4) / 1000), "#0.000")
        lblVHF_Val_5.Text = Format((fclsMain.CampRadio.VHF(5) / 1000), "#0.000")
        lblVHF_Val_6.Text = Format((fclsMain.CampRadio.VHF(6) / 1000), "#0.000")
        lblVHF_Val_7.Text = Format((fclsMain.CampRadio.VHF(7) / 1000), "#0.000")
        lblVHF_Val_8.Text = Format((fclsMain.CampRadio.VHF(8) / 1000), "#0.000")
        lblVHF_Val_9.Text = Format((fclsMain.CampRadio.VHF(9) / 1000), "#0.000")
        lblVHF_Val_10.Text = Format((fclsMain.CampRadio.VHF(10) / 1000), "#0.000")
        lblVHF_Val_11.Text = Format((fclsMain.CampRadio.VHF(11) / 1000), "#0.000")
        lblVHF_Val_12.Text = Format((fclsMain.CampRadio.VHF(12) / 1000), "#0.000")
        lblVHF_Val_13.Text = Format((fclsMain.CampRadio.VHF(13) / 1000), "#0.000")
        lblVHF_Val_14.Text = Format((fclsMain.CampRadio.VHF(14) / 1000), "#0.000")
        lblVHF_Val_15.Text = Format((fclsMain.CampRadio.VHF(15) / 1000), "#0.000")
        lblVHF_Val_16.Text = Format((fclsMain.CampRadio.VHF(16) / 1000), "#0.000")
        lblVHF_Val_17.Text = Format((fclsMain.CampRadio.VHF(17) / 1000), "#0.000")
        lblVHF_Val_18.Text = Format((fclsMain.CampRadio.VHF(18) / 1000), "#0.000")
        lblVHF_Val_19.Text = Format((fclsMain.CampRadio.VHF(19) / 1000), "#0.000")
        lblVHF_Val_20.Text = Format((fclsMain.CampRadio.VHF(20) / 1000), "#0.000")

        ' The prompt only governs the comment text. Frequencies, TACAN and ILS are reset whatever
        ' the answer.
        Dim d As DialogResult = MessageBox.Show("Do you want to overwrite your comments?", "Question", MessageBoxButtons.YesNo)

        If d = Windows.Forms.DialogResult.Yes Then

            ' Channels 12 and 13 get their own labels instead of the numbered "Preset n" text used
            ' for the other eighteen channels. The VHF block below repeats the same scheme.
            fclsMain.CampRadio.UHFcomment(1) = "UHF Preset 1"
            fclsMain.CampRadio.UHFcomment(2) = "UHF Preset 2"
            fclsMain.CampRadio.UHFcomment(3) = "UHF Preset 3"
            fclsMain.CampRadio.UHFcomment(4) = "UHF Preset 4"
            fclsMain.CampRadio.UHFcomment(5) = "UHF Preset 5"
            fclsMain.CampRadio.UHFcomment(6) = "UHF Preset 6"
            fclsMain.CampRadio.UHFcomment(7) = "UHF Preset 7"
            fclsMain.CampRadio.UHFcomment(8) = "UHF Preset 8"
            fclsMain.CampRadio.UHFcomment(9) = "UHF Preset 9"
            fclsMain.CampRadio.UHFcomment(10) = "UHF Preset 10"
            fclsMain.CampRadio.UHFcomment(11) = "UHF Preset 11"
            fclsMain.CampRadio.UHFcomment(12) = "UHF Proximity"
            fclsMain.CampRadio.UHFcomment(13) = "UHF UI"
            fclsMain.CampRadio.UHFcomment(14) = "UHF Preset 14"
            fclsMain.CampRadio.UHFcomment(15) = "UHF Preset 15"
            fclsMain.CampRadio.UHFcomment(16) = "UHF Preset 16"
            fclsMain.CampRadio.UHFcomment(17) = "UHF Preset 17"
            fclsMain.CampRadio.UHFcomment(18) = "UHF Preset 18"
            fclsMain.CampRadio.UHFcomment(19) = "UHF Preset 19"
            fclsMain.CampRadio.UHFcomment(20) = "UHF Preset 20"

            ' The text boxes are refilled from the stored array, not from the literals, so what is
            ' shown always matches what was stored.
            txtUHF_1.Text = fclsMain.CampRadio.UHFcomment(1)
            txtUHF_2.Text = fclsMain.CampRadio.UHFcomment(2)
            txtUHF_3.Text = fclsMain.CampRadio.UHFcomment(3)
            txtUHF_4.Text = fclsMain.CampRadio.UHFcomment(4)
            txtUHF_5.Text = fclsMain.CampRadio.UHFcomment(5)
            txtUHF_6.Text = fclsMain.CampRadio.UHFcomment(6)
            txtUHF_7.Text = fclsMain.CampRadio.UHFcomment(7)
            txtUHF_8.Text = fclsMain.CampRadio.UHFcomment(8)
            txtUHF_9.Text = fclsMain.CampRadio.UHFcomment(9)
            txtUHF_10.Text = fclsMain.CampRadio.UHFcomment(10)
            txtUHF_11.Text = fclsMain.CampRadio.UHFcomment(11)
            txtUHF_12.Text = fclsMain.CampRadio.UHFcomment(12)
            txtUHF_13.Text = fclsMain.CampRadio.UHFcomment(13)
            txtUHF_14.Text = fclsMain.CampRadio.UHFcomment(14)
            txtUHF_15.Text = fclsMain.CampRadio.UHFcomment(15)
            txtUHF_16.Text = fclsMain.CampRadio.UHFcomment(16)
            txtUHF_17.Text = fclsMain.CampRadio.UHFcomment(17)
            txtUHF_18.Text = fclsMain.CampRadio.UHFcomment(18)
            txtUHF_19.Text = fclsMain.CampRadio.UHFcomment(19)
            txtUHF_20.Text = fclsMain.CampRadio.UHFcomment(20)

            ' VHF comments follow the UHF layout index for index, including the special labels on
            ' 12 and 13.
            fclsMain.CampRadio.VHFcomment(1) = "VHF Preset 1"
            fclsMain.CampRadio.VHFcomment(2) = "VHF Preset 2"
            fclsMain.CampRadio.VHFcomment(3) = "VHF Preset 3"
            fclsMain.CampRadio.VHFcomment(4) = "VHF Preset 4"
            fclsMain.CampRadio.VHFcomment(5) = "VHF Preset 5"
            fclsMain.CampRadio.VHFcomment(6) = "VHF Preset 6"
            fclsMain.CampRadio.VHFcomment(7) = "VHF Preset 7"
            fclsMain.CampRadio.VHFcomment(8) = "VHF Preset 8"
            fclsMain.CampRadio.VHFcomment(9) = "VHF Preset 9"
            fclsMain.CampRadio.VHFcomment(10) = "VHF Preset 10"
            fclsMain.CampRadio.VHFcomment(11) = "VHF Preset 11"
            fclsMain.CampRadio.VHFcomment(12) = "VHF Proximity"
            fclsMain.CampRadio.VHFcomment(13) = "VHF UI"
            fclsMain.CampRadio.VHFcomment(14) = "VHF Preset 14"
            fclsMain.CampRadio.VHFcomment(15) = "VHF Preset 15"
            fclsMain.CampRadio.VHFcomment(16) = "VHF Preset 16"
            fclsMain.CampRadio.VHFcomment(17) = "VHF Preset 17"
            fclsMain.CampRadio.VHFcomment(18) = "VHF Preset 18"
            fclsMain.CampRadio.VHFcomment(19) = "VHF Preset 19"
            fclsMain.CampRadio.VHFcomment(20) = "VHF Preset 20"

            txtVHF_1.Text = fclsMain.CampRadio.VHFcomment(1)
            txtVHF_2.Text = fclsMain.CampRadio.VHFcomment(2)
            txtVHF_3.Text = fclsMain.CampRadio.VHFcomment(3)
            txtVHF_4.Text = fclsMain.CampRadio.VHFcomment(4)
            txtVHF_5.Text = fclsMain.CampRadio.VHFcomment(5)
            txtVHF_6.Text = fclsMain.CampRadio.VHFcomment(6)
            txtVHF_7.Text = fclsMain.CampRadio.VHFcomment(7)
            txtVHF_8.Text = fclsMain.CampRadio.VHFcomment(8)
            txtVHF_9.Text = fclsMain.CampRadio.VHFcomment(9)
            txtVHF_10.Text = fclsMain.CampRadio.VHFcomment(10)
            txtVHF_11.Text = fclsMain.CampRadio.VHFcomment(11)
            txtVHF_12.Text = fclsMain.CampRadio.VHFcomment(12)
            txtVHF_13.Text = fclsMain.CampRadio.VHFcomment(13)
            txtVHF_14.Text = fclsMain.CampRadio.VHFcomment(14)
            txtVHF_15.Text = fclsMain.CampRadio.VHFcomment(15)
            txtVHF_16.Text = fclsMain.CampRadio.VHFcomment(16)
            txtVHF_17.Text = fclsMain.CampRadio.VHFcomment(17)
            txtVHF_18.Text = fclsMain.CampRadio.VHFcomment(18)
            txtVHF_19.Text = fclsMain.CampRadio.VHFcomment(19)
            txtVHF_20.Text = fclsMain.CampRadio.VHFcomment(20)
        End If

        'TACAN
        mxtTACAN.Text = "94"
        ' The masked text box holds the channel as text, and CampComm holds it as the number 94.
        ' Both are set so the display and the stored value agree.
        fclsMain.CampComm.TACANChannel = 94
        ' In WinForms, SelectedIndexChanged fires only when the index actually changes. If the box
        ' already sits at 0, cboTACAN_SelectedIndexChanged does not run and does not write
        ' TACANBand.
        cboTACAN.SelectedIndex = 0

        ' Writing the band and domain directly makes them 0 even when the combo boxes were already
        ' at index 0 and raised no event.
        fclsMain.CampComm.TACANBand = 0
        cboTACANFunc.SelectedIndex = 0
        fclsMain.CampComm.TACANDomain = 0

        'ILS
        mxtILS_FREQ.Text = "109.00"
        ' The ILS frequency is kept as an integer in hundredths: the text "109.00" matches 109.00
        ' × 100 = 10900. The course text "000" matches the stored 0.
        fclsMain.CampComm.ILSFrequency = 10900
        mxtILS_CRS.Text = "000"
        fclsMain.CampComm.ILSCRS = 0

        'Set TACAN
        CheckFreq()
        ' The flag is cleared before Check_Saved_Status runs, so the check reports the reset data
        ' as not yet saved.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlue.Click
        ' The path is built by plain concatenation onto ProgramPath, so ProgramPath is expected to
        ' have no trailing backslash.
        Dim strRadioFile As String = ProgramPath & "\Files\Radio\Blue.rad"

        ' If the file is missing, only the message below is shown. strSide, strRadio_file and the
        ' radio data stay as they were.
        If File.Exists(strRadioFile) Then
            strSide = "Blue"
            ' The file path is recorded on fclsMain before LoadRadio reads it. Later code can
            ' therefore tell which .rad file the current presets came from.
            fclsMain.strRadio_file = strRadioFile
            LoadRadio(strRadioFile)
            'Set TACAN
            CheckFreq()
            blnCallsignSaved = False
            Check_Saved_Status()
        Else
            ' The message names the expected file so the user can save a radio set under that name
            ' and use this button afterwards.
            MessageBox.Show("Could not find the Blue.rad file. " & vbCrLf & "Save your own file and call it ..\Files\Radio\Blue.rad.", "Error", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRed.Click
        ' The Red side mirrors btnBlue_Click, differing only in file name and the side string.
        ' Changes to one handler likely belong in both.
        Dim strRadioFile As String = ProgramPath & "\Files\Radio\Red.rad"

        If File.Exists(strRadioFile) Then
            strSide = "Red"
            fclsMain.strRadio_file = strRadioFile
            LoadRadio(strRadioFile)
            'Set TACAN
            CheckFreq()
            blnCallsignSaved = False
            Check_Saved_Status()
        Else
            MessageBox.Show("Could not find the Red.rad file. " & vbCrLf & "Save your own file and call it ..\Files\Radio\Red.rad. ", "Error", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnCreatePPT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreatePPT.Click
        CreatePpt()
    End Sub
    ''' <summary>
    ''' "rad" is the same type tag that btnLoad_Radio_Click passes to Open_File, so saving and
    ''' loading here work on the same kind of file.
    ''' </summary>
    Private Sub btnSave_Radio_Click(sender As System.Object, e As System.EventArgs) Handles btnRadio_Save.Click
        Save_File("rad")
    End Sub


    Private Sub btnLoad_Radio_Click(sender As System.Object, e As System.EventArgs) Handles btnRadio_Load.Click
        ' The unsaved flag is cleared once Open_File returns, whatever the user chose in it.
        Open_File("rad")
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnSaveDtcRad_Click(sender As Object, e As EventArgs) Handles btnSaveDtcRad.Click
        ' The callsign data is written first, with True, and then SaveTE_DTC runs with "Both".
        ' Reordering these calls changes which write happens last.
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub


#End Region

#Region "Miscellaneous Comms"
    ''' <summary>
    ''' The preset selection is handed to ArrayComms only when focus leaves the combo box. A change
    ''' of selection only marks the data unsaved.
    ''' </summary>
    Private Sub cboPreset_1_Leave(sender As Object, e As EventArgs) Handles cboPreset_1.Leave
        ArrayComms()
    End Sub
    Private Sub cboPreset_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPreset_1.SelectedIndexChanged
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' The second preset box pairs its handlers in the same way as the first: Leave calls
    ''' ArrayComms, and SelectedIndexChanged marks the data unsaved.
    ''' </summary>
    Private Sub cboPreset_2_Leave(sender As Object, e As EventArgs) Handles cboPreset_2.Leave
        ArrayComms()
    End Sub
    Private Sub cboPreset_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPreset_2.SelectedIndexChanged
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' The list index is stored as the band value as it is, so the order of items in cboTACAN
    ''' defines the numbers kept in CampComm.TACANBand.
    ''' </summary>
    Private Sub cboTACAN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTACAN.SelectedIndexChanged
        fclsMain.CampComm.TACANBand = cboTACAN.SelectedIndex
        ArrayComms()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' The domain is also the raw list index. Reordering the items in cboTACANFunc changes the
    ''' stored meaning of every saved value.
    ''' </summary>
    Private Sub cboTACANFunc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTACANFunc.SelectedIndexChanged
        fclsMain.CampComm.TACANDomain = cboTACANFunc.SelectedIndex
        ArrayComms()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' TACAN and ILS masked boxes act only on Leave. The typed value reaches ArrayComms once
    ''' editing is finished, not on each keystroke.
    ''' </summary>
    Private Sub mxtTACAN_Leave(sender As Object, e As EventArgs) Handles mxtTACAN.Leave
        ArrayComms()
    End Sub

    Private Sub mxtILS_FREQ_Leave(sender As Object, e As EventArgs) Handles mxtILS_FREQ.Leave
        ArrayComms()
    End Sub

    Private Sub mxtILS_CRS_Leave(sender As Object, e As EventArgs) Handles mxtILS_CRS.Leave
        ArrayComms()
    End Sub

    ''' <summary>
    ''' Both the north and east labels of runway 1's threshold call the same setter, so clicking
    ''' either coordinate sets the pair together.
    ''' </summary>
    Private Sub lblN_CoordsRwy1_Click(sender As Object, e As EventArgs) Handles lblN_CoordsRwy1.Click
        SetRwyThr1()
    End Sub
    Private Sub lblE_CoordsRwy1_Click(sender As Object, e As EventArgs) Handles lblE_CoordsRwy1.Click
        SetRwyThr1()
    End Sub
    ''' <summary>
    ''' The centre labels of runway 1 share SetRwyCnt1 in the same way the threshold labels share
    ''' SetRwyThr1.
    ''' </summary>
    Private Sub lblCntNorthRwy1_Click(sender As Object, e As EventArgs) Handles lblCntNorthRwy1.Click
        SetRwyCnt1()
    End Sub
    Private Sub lblCntEastRwy1_Click(sender As Object, e As EventArgs) Handles lblCntEastRwy1.Click
        SetRwyCnt1()
    End Sub
    Private Sub lblN_CoordsRwy2_Click(sender As Object, e As EventArgs) Handles lblN_CoordsRwy2.Click
        SetRwyThr2()
    End Sub
    Private Sub lblE_CoordsRwy2_Click(sender As Object, e As EventArgs) Handles lblE_CoordsRwy2.Click
        SetRwyThr2()
    End Sub

    ''' <summary>
    ''' Runway 3 threshold labels follow the same pairing: either coordinate label triggers one
    ''' shared setter.
    ''' </summary>
    Private Sub lblN_CoordsRwy3_Click(sender As Object, e As EventArgs) Handles lblN_CoordsRwy3.Click
        SetRwyThr3()
    End Sub
    Private Sub lblE_CoordsRwy3_Click(sender As Object, e As EventArgs) Handles lblE_CoordsRwy3.Click
        SetRwyThr3()
    End Sub
    Private Sub lblCntNorthRwy2_Click(sender As Object, e As EventArgs) Handles lblCntNorthRwy2.Click
        SetRwyCnt3()
    End Sub
    Private Sub lblCntEastRwy2_Click(sender As Object, e As EventArgs) Handles lblCntEastRwy2.Click
        SetRwyCnt3()
    End Sub

    ''' <summary>
    ''' Runway 4 exposes only threshold labels here, both wired to SetRwyThr4.
    ''' </summary>
    Private Sub lblN_CoordsRwy4_Click(sender As Object, e As EventArgs) Handles lblN_CoordsRwy4.Click
        SetRwyThr4()
    End Sub
    Private Sub lblE_CoordsRwy4_Click(sender As Object, e As EventArgs) Handles lblE_CoordsRwy4.Click
        SetRwyThr4()
    End Sub

    ''' <summary>
    ''' The comment text goes straight into CampComm when focus leaves the box. Unlike the combo
    ''' handlers, these comment handlers do not clear blnCallsignSaved or call Check_Saved_Status.
    ''' </summary>
    Private Sub txtComm1_Comment_Leave(sender As Object, e As EventArgs) Handles txtComm1_Comment.Leave
        fclsMain.CampComm.Comm1_Comment = txtComm1_Comment.Text
    End Sub

    ''' <summary>
    ''' Comm 2's comment is stored the same way as Comm 1's, on Leave and without touching the saved
    ''' status.
    ''' </summary>
    Private Sub txtComm2_Comment_Leave(sender As Object, e As EventArgs) Handles txtComm2_Comment.Leave
        fclsMain.CampComm.Comm2_Comment = txtComm2_Comment.Text
    End Sub
#End Region

End Class
