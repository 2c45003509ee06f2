' Lets the user load and save two kinds of .ini data-cartridge files, a per-callsign file and a
' mission file, and fills the MFD mode combo boxes. Button, textbox and tab handlers set
' blnLoadCampOrTE, show a file dialog and store the chosen path in fclsMain
' (strCallsignFile/strLastCallsignFile or strMissionFile/strLastMissionFile). They then call
' GetCampFile or GetTEFile, which read the file through a new clsLoadDTC and copy the file name
' into the page labels. Each loader sets strDTC on cntPopUp, cntHADB and cntTOSS from the other
' file's loaded flag and calls CampTE on each. Each loader ends in Check_DTC, which colours the
' status labels and then calls Check_Saved_Status. Because "Both" depends on the other file's
' flag, load order matters: the first file loaded gives "Camp" or "TE", and the second gives
' "Both".
Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Gives all 60 MFD combo boxes the same 14 mode choices: five groups (AG, AA, NAV, MSL, DGFT),
    ''' each with four numbered rows of Left, Center and Right. It clears each list first, so
    ''' calling it again leaves each box with exactly 14 entries rather than appending duplicates.
    ''' </summary>
    Private Sub FillMfdBoxes()

        ' The shared list of choices for every box; the first entry is a single space, so a box
        ' can show no mode. Adding or removing a string here changes all 60 boxes at once.
        Dim MFDModes() As String = {" ", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"}
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer
        Dim i5 As Integer

        ' The nested With blocks only clear the twelve AG lists before the fill loop; the loop and
        ' the Sorted lines name each box in full, so they do not rely on the With targets.
        With cboAG1_Left.Items
            .Clear()
            With cboAG1_Center.Items
                .Clear()
                With cboAG1_Right.Items
                    .Clear()
                    With cboAG2_Left.Items
                        .Clear()
                        With cboAG2_Center.Items
                            .Clear()
                            With cboAG2_Right.Items
                                .Clear()
                                With cboAG3_Left.Items
                                    .Clear()
                                    With cboAG3_Center.Items
                                        .Clear()
                                        With cboAG3_Right.Items
                                            .Clear()
                                            With cboAG4_Left.Items
                                                .Clear()
                                                With cboAG4_Center.Items
                                                    .Clear()
                                                    With cboAG4_Right.Items
                                                        .Clear()
                                                        ' Adds the modes in array order to every AG box on
                                                        ' each pass, so after 14 passes each box holds the
                                                        ' same 14 strings.
                                                        For i1 = 0 To MFDModes.Length - 1
                                                            cboAG1_Left.Items.Add(MFDModes(i1))
                                                            cboAG1_Center.Items.Add(MFDModes(i1))
                                                            cboAG1_Right.Items.Add(MFDModes(i1))
                                                            cboAG2_Left.Items.Add(MFDModes(i1))
                                                            cboAG2_Center.Items.Add(MFDModes(i1))
                                                            cboAG2_Right.Items.Add(MFDModes(i1))
                                                            cboAG3_Left.Items.Add(MFDModes(i1))
                                                            cboAG3_Center.Items.Add(MFDModes(i1))
                                                            cboAG3_Right.Items.Add(MFDModes(i1))
                                                            cboAG4_Left.Items.Add(MFDModes(i1))
                                                            cboAG4_Center.Items.Add(MFDModes(i1))
                                                            cboAG4_Right.Items.Add(MFDModes(i1))
                                                        Next i1
                                                        ' Setting Sorted after the adds reorders each list
                                                        ' alphabetically, so a SelectedIndex read elsewhere
                                                        ' is a position in sorted order, not in MFDModes.
                                                        ' Sorted stays True, so on later calls each Add is
                                                        ' inserted at its sorted place.
                                                        cboAG1_Left.Sorted() = True
                                                        cboAG1_Center.Sorted() = True
                                                        cboAG1_Right.Sorted() = True
                                                        cboAG2_Left.Sorted() = True
                                                        cboAG2_Center.Sorted() = True
                                                        cboAG2_Right.Sorted() = True
                                                        cboAG3_Left.Sorted() = True
                                                        cboAG3_Center.Sorted() = True
                                                        cboAG3_Right.Sorted() = True
                                                        cboAG4_Left.Sorted() = True
                                                        cboAG4_Center.Sorted() = True
                                                        cboAG4_Right.Sorted() = True
                                                    End With
                                                End With
                                            End With
                                        End With
                                    End With
                                End With
                            End With
                        End With
                    End With
                End With
            End With
        End With

        ' The AA boxes repeat the AG pattern: clear all twelve, add the same 14 modes, then turn
        ' on sorting.
        With cboAA1_Left.Items
            .Clear()
            With cboAA1_Center.Items
                .Clear()
                With cboAA1_Right.Items
                    .Clear()
                    With cboAA2_Left.Items
                        .Clear()
                        With cboAA2_Center.Items
                            .Clear()
                            With cboAA2_Right.Items
                                .Clear()
                                With cboAA3_Left.Items
                                    .Clear()
                                    With cboAA3_Center.Items
                                        .Clear()
                                        With cboAA3_Right.Items
                                            .Clear()
                                            With cboAA4_Left.Items
                                                .Clear()
                                                With cboAA4_Center.Items
                                                    .Clear()
                                                    With cboAA4_Right.Items
                                                        .Clear()
                                                        For i2 = 0 To MFDModes.Length - 1
                                                            cboAA1_Left.Items.Add(MFDModes(i2))
                                                            cboAA1_Center.Items.Add(MFDModes(i2))
                                                            cboAA1_Right.Items.Add(MFDModes(i2))
                                                            cboAA2_Left.Items.Add(MFDModes(i2))
                                                            cboAA2_Center.Items.Add(MFDModes(i2))
                                                            cboAA2_Right.Items.Add(MFDModes(i2))
                                                            cboAA3_Left.Items.Add(MFDModes(i2))
                                                            cboAA3_Center.Items.Add(MFDModes(i2))
                                                            cboAA3_Right.Items.Add(MFDModes(i2))
                                                            cboAA4_Left.Items.Add(MFDModes(i2))
                                                            cboAA4_Center.Items.Add(MFDModes(i2))
                                                            cboAA4_Right.Items.Add(MFDModes(i2))
                                                        Next i2
                                                        cboAA1_Left.Sorted() = True
                                                        cboAA1_Center.Sorted() = True
                                                        cboAA1_Right.Sorted() = True
                                                        cboAA2_Left.Sorted() = True
                                                        cboAA2_Center.Sorted() = True
                                                        cboAA2_Right.Sorted() = True
                                                        cboAA3_Left.Sorted() = True
                                                        cboAA3_Center.Sorted() = True
                                                        cboAA3_Right.Sorted() = True
                                                        cboAA4_Left.Sorted() = True
                                                        cboAA4_Center.Sorted() = True
                                                        cboAA4_Right.Sorted() = True
                                                    End With
                                                End With
                                            End With
                                        End With
                                    End With
                                End With
                            End With
                        End With
                    End With
                End With
            End With
        End With

        ' The NAV boxes get the same clear, fill and sort, from the same MFDModes array.
        With cboNAV1_Left.Items
            .Clear()
            With cboNAV1_Center.Items
                .Clear()
                With cboNAV1_Right.Items
                    .Clear()
                    With cboNAV2_Left.Items
                        .Clear()
                        With cboNAV2_Center.Items
                            .Clear()
                            With cboNAV2_Right.Items
                                .Clear()
                                With cboNAV3_Left.Items
                                    .Clear()
                                    With cboNAV3_Center.Items
                                        .Clear()
                                        With cboNAV3_Right.Items
                                            .Clear()
                                            With cboNAV4_Left.Items
                                                .Clear()
                                                With cboNAV4_Center.Items
                                                    .Clear()
                                                    With cboNAV4_Right.Items
                                                        .Clear()
                                                        For i3 = 0 To MFDModes.Length - 1
                                                            cboNAV1_Left.Items.Add(MFDModes(i3))
                                                            cboNAV1_Center.Items.Add(MFDModes(i3))
                                                            cboNAV1_Right.Items.Add(MFDModes(i3))
                                                            cboNAV2_Left.Items.Add(MFDModes(i3))
                                                            cboNAV2_Center.Items.Add(MFDModes(i3))
                                                            cboNAV2_Right.Items.Add(MFDModes(i3))
                                                            cboNAV3_Left.Items.Add(MFDModes(i3))
                                                            cboNAV3_Center.Items.Add(MFDModes(i3))
                                                            cboNAV3_Right.Items.Add(MFDModes(i3))
                                                            cboNAV4_Left.Items.Add(MFDModes(i3))
                                                            cboNAV4_Center.Items.Add(MFDModes(i3))
                                                            cboNAV4_Right.Items.Add(MFDModes(i3))
                                                        Next i3
                                                        cboNAV1_Left.Sorted() = True
                                                        cboNAV1_Center.Sorted() = True
                                                        cboNAV1_Right.Sorted() = True
                                                        cboNAV2_Left.Sorted() = True
                                                        cboNAV2_Center.Sorted() = True
                                                        cboNAV2_Right.Sorted() = True
                                                        cboNAV3_Left.Sorted() = True
                                                        cboNAV3_Center.Sorted() = True
                                                        cboNAV3_Right.Sorted() = True
                                                        cboNAV4_Left.Sorted() = True
                                                        cboNAV4_Center.Sorted() = True
                                                        cboNAV4_Right.Sorted() = True
                                                    End With
                                                End With
                                            End With
                                        End With
                                    End With
                                End With
                            End With
                        End With
                    End With
                End With
            End With
        End With

        ' The MSL boxes get the same clear, fill and sort.
        With cboMSL1_Left.Items
            .Clear()
            With cboMSL1_Center.Items
                .Clear()
                With cboMSL1_Right.Items
                    .Clear()
                    With cboMSL2_Left.Items
                        .Clear()
                        With cboMSL2_Center.Items
                            .Clear()
                            With cboMSL2_Right.Items
                                .Clear()
                                With cboMSL3_Left.Items
                                    .Clear()
                                    With cboMSL3_Center.Items
                                        .Clear()
                                        With cboMSL3_Right.Items
                                            .Clear()
                                            With cboMSL4_Left.Items
                                                .Clear()
                                                With cboMSL4_Center.Items
                                                    .Clear()
                                                    With cboMSL4_Right.Items
                                                        .Clear()
                                                        For i4 = 0 To MFDModes.Length - 1
                                                            cboMSL1_Left.Items.Add(MFDModes(i4))
                                                            cboMSL1_Center.Items.Add(MFDModes(i4))
                                                            cboMSL1_Right.Items.Add(MFDModes(i4))
                                                            cboMSL2_Left.Items.Add(MFDModes(i4))
                                                            cboMSL2_Center.Items.Add(MFDModes(i4))
                                                            cboMSL2_Right.Items.Add(MFDModes(i4))
                                                            cboMSL3_Left.Items.Add(MFDModes(i4))
                                                            cboMSL3_Center.Items.Add(MFDModes(i4))
                                                            cboMSL3_Right.Items.Add(MFDModes(i4))
                                                            cboMSL4_Left.Items.Add(MFDModes(i4))
                                                            cboMSL4_Center.Items.Add(MFDModes(i4))
                                                            cboMSL4_Right.Items.Add(MFDModes(i4))
                                                        Next i4
                                                        cboMSL1_Left.Sorted() = True
                                                        cboMSL1_Center.Sorted() = True
                                                        cboMSL1_Right.Sorted() = True
                                                        cboMSL2_Left.Sorted() = True
                                                        cboMSL2_Center.Sorted() = True
                                                        cboMSL2_Right.Sorted() = True
                                                        cboMSL3_Left.Sorted() = True
                                                        cboMSL3_Center.Sorted() = True
                                                        cboMSL3_Right.Sorted() = True
                                                        cboMSL4_Left.Sorted() = True
                                                        cboMSL4_Center.Sorted() = True
                                                        cboMSL4_Right.Sorted() = True
                                                    End With
                                                End With
                                            End With
                                        End With
                                    End With
                                End With
                            End With
                        End With
                    End With
                End With
            End With
        End With

        ' The DGFT boxes get the same clear, fill and sort; this is the last of the five groups.
        With cboDGFT1_Left.Items
            .Clear()
            With cboDGFT1_Center.Items
                .Clear()
                With cboDGFT1_Right.Items
                    .Clear()
                    With cboDGFT2_Left.Items
                        .Clear()
                        With cboDGFT2_Center.Items
                            .Clear()
                            With cboDGFT2_Right.Items
                                .Clear()
                                With cboDGFT3_Left.Items
                                    .Clear()
                                    With cboDGFT3_Center.Items
                                        .Clear()
                                        With cboDGFT3_Right.Items
                                            .Clear()
                                            With cboDGFT4_Left.Items
                                                .Clear()
                                                With cboDGFT4_Center.Items
                                                    .Clear()
                                                    With cboDGFT4_Right.Items
                                                        .Clear()
                                                        For i5 = 0 To MFDModes.Length - 1
                                                            cboDGFT1_Left.Items.Add(MFDModes(i5))
                                                            cboDGFT1_Center.Items.Add(MFDModes(i5))
                                                            cboDGFT1_Right.Items.Add(MFDModes(i5))
                                                            cboDGFT2_Left.Items.Add(MFDModes(i5))
                                                            cboDGFT2_Center.Items.Add(MFDModes(i5))
                                                            cboDGFT2_Right.Items.Add(MFDModes(i5))
                                                            cboDGFT3_Left.Items.Add(MFDModes(i5))
                                                            cboDGFT3_Center.Items.Add(MFDModes(i5))
                                                            cboDGFT3_Right.Items.Add(MFDModes(i5))
                                                            cboDGFT4_Left.Items.Add(MFDModes(i5))
                                                            cboDGFT4_Center.Items.Add(MFDModes(i5))
                                                            cboDGFT4_Right.Items.Add(MFDModes(i5))
                                                        Next i5
                                                        cboDGFT1_Left.Sorted() = True
                                                        cboDGFT1_Center.Sorted() = True
                                                        cboDGFT1_Right.Sorted() = True
                                                        cboDGFT2_Left.Sorted() = True
                                                        cboDGFT2_Center.Sorted() = True
                                                        cboDGFT2_Right.Sorted() = True
                                                        cboDGFT3_Left.Sorted() = True
                                                        cboDGFT3_Center.Sorted() = True
                                                        cboDGFT3_Right.Sorted() = True
                                                        cboDGFT4_Left.Sorted() = True
                                                        cboDGFT4_Center.Sorted() = True
                                                        cboDGFT4_Right.Sorted() = True
                                                    End With
                                                End With
                                            End With
                                        End With
                                    End With
                                End With
                            End With
                        End With
                    End With
                End With
            End With
        End With

    End Sub

    ''' <summary>
    ''' Runs the same two-state toggle as pressing Enter in txtPilot.
    ''' </summary>
    Private Sub btnPilot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPilot.Click

        PilotButton()

    End Sub

    ''' <summary>
    ''' Lets the user choose a callsign .ini file and loads it. Cancelling the dialog leaves every
    ''' stored path and flag except blnLoadCampOrTE unchanged.
    ''' </summary>
    Private Sub btnGetCampFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetCampFile.Click

        ' Marks the callsign file as the current load target; the TE handlers set this flag to
        ' False.
        blnLoadCampOrTE = True
        Dim ofd As New OpenFileDialog
        With ofd
            .Title = "Open Callsign.ini File"
            ' The dialog starts in the User\Config folder under strFalconDir and suggests
            ' strUserName as the file name, with .ini added by DefaultExt.
            .InitialDirectory = fclsMain.strFalconDir & "\User\Config"
            .FileName = fclsMain.strUserName
            .DefaultExt = ".ini"
            .Filter = "Callsign DTC File|*.ini"
        End With
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A name typed into the open dialog may not exist, so it is checked again before any
            ' state changes.
            If IO.File.Exists(ofd.FileName) Then
                fclsMain.strCallsignFile = ofd.FileName
                ' GetCampFile loads strLastCallsignFile whenever that file exists, so setting it
                ' here is what makes GetCampFile load the chosen file.
                fclsMain.strLastCallsignFile = ofd.FileName
                GetCampFile()
            Else
                fclsMain.strCallsignFile = ""
                MessageBox.Show("Callsign File does not exist", "Caution", MessageBoxButtons.OK)
            End If
        End If
        ' The dialog is disposed on both the OK and the cancel paths.
        ofd.Dispose()

    End Sub

    ''' <summary>
    ''' Marks the TE file as the load target and hands the dialog and load to OpenTEFile.
    ''' </summary>
    Private Sub btnGetTEFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetTEFile.Click

        blnLoadCampOrTE = False
        OpenTEFile()

    End Sub

    ''' <summary>
    ''' Saves the current callsign data under a name the user picks. The path is stored in both
    ''' callsign fields before SaveCallsign_DTC runs.
    ''' </summary>
    Private Sub btnSaveCampFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCampFile.Click

        blnLoadCampOrTE = True
        Dim ofd As New SaveFileDialog
        With ofd
            .Title = "Save Callsign.ini File"
            .InitialDirectory = fclsMain.strFalconDir & "\User\Config"
            .FileName = fclsMain.strUserName
            .DefaultExt = ".ini"
            .Filter = "Callsign DTC File|*.ini"
        End With
        ' Cancelling writes nothing and leaves the stored paths unchanged.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            fclsMain.strCallsignFile = ofd.FileName
            fclsMain.strLastCallsignFile = ofd.FileName
            fclsMain.Cursor = Cursors.WaitCursor
            ' The wait cursor is set before the save call and set back to the arrow after it
            ' returns.
            fclsMain.SaveCallsign_DTC(True)
            ofd.Dispose()
            fclsMain.Cursor = Cursors.Arrow
        End If

    End Sub

    ''' <summary>
    ''' Saves the current mission data under a path the user picks, starting in campaigndir.
    ''' </summary>
    Private Sub btnSaveTEFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTEFile.Click

        blnLoadCampOrTE = False
        Dim ofd As New SaveFileDialog
        With ofd
            .Title = "Save TE.ini File"
            .InitialDirectory = fclsMain.campaigndir
            ' GetFileName keeps only the name part of the current mission path, so the suggested
            ' name is the current file even if the dialog opens in another folder.
            .FileName = IO.Path.GetFileName(fclsMain.strMissionFile)
            .DefaultExt = ".ini"
            .Filter = "Mission DTC File|*.ini"
        End With
        ' On OK both mission path fields are updated before SaveTE_DTC is called; on cancel
        ' nothing is written.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            fclsMain.strMissionFile = ofd.FileName
            fclsMain.strLastMissionFile = ofd.FileName
            fclsMain.Cursor = Cursors.WaitCursor
            fclsMain.SaveTE_DTC("True")
            ofd.Dispose()
            fclsMain.Cursor = Cursors.Arrow
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the saved-state display each time the DTC tab is clicked.
    ''' </summary>
    Private Sub tabDTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabDTC.Click

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Calls Mode and then Profiles, in that order, each time the Nav Offsets tab is clicked.
    ''' </summary>
    Private Sub tabNavOffsets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabNavOffsets.Click

        Mode()
        Profiles()

    End Sub

    ''' <summary>
    ''' Enter in the name box does the same as clicking btnPilot, so in the "Accept" state it
    ''' commits the typed name.
    ''' </summary>
    Private Sub txtPilot_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPilot.KeyDown

        If e.KeyCode = Keys.Enter Then
            PilotButton()
        End If

    End Sub

    ''' <summary>
    ''' Switches the callsign between display and edit. The button's caption holds the state, so the
    ''' strings "Change" and "Accept" must match the captions used here exactly.
    ''' </summary>
    Private Sub PilotButton()

        Dim strCallFile As String
        Dim strCallName As String

        Select Case btnPilot.Text
            ' Enters edit mode: the textbox is filled with the shown name and placed over the
            ' label with focus, so the user can type over the current name.
            Case "Change"
                btnPilot.Text = "Accept"
                txtPilot.Text = lblPilotName.Text
                txtPilot.Visible = True
                txtPilot.BringToFront()
                txtPilot.Focus()

            ' Leaves edit mode and tries the typed name. The path is built by plain string joining
            ' with no separator added, so any backslashes must already be in strFalconDir and
            ' strCallsignLoc. For example, a name of Viper1 gives strFalconDir & strCallsignLoc &
            ' "Viper1.ini".
            Case "Accept"
                btnPilot.Text = "Change"
                txtPilot.Visible = False
                strCallName = txtPilot.Text
                strCallFile = fclsMain.strFalconDir & fclsMain.strCallsignLoc & strCallName & ".ini"
                ' Only a name whose file exists is accepted. The label, strUserName and both
                ' callsign path fields all change together.
                If IO.File.Exists(strCallFile) Then
                    lblPilotName.Text = txtPilot.Text
                    fclsMain.strUserName = txtPilot.Text
                    fclsMain.strCallsignFile = strCallFile
                    fclsMain.strLastCallsignFile = strCallFile
                    ' CheckForClose on the main form decides whether that form is closed here;
                    ' GetCampFile below still runs either way.
                    If fclsMain.CheckForClose() Then
                        fclsMain.Close()
                    End If
                Else
                    ' A missing file puts the textbox and label back to strUserName and restores
                    ' strCallsignFile from strLastCallsignFile, so the earlier callsign stays in
                    ' effect.
                    MessageBox.Show("Callsign.ini: " & strCallName & " not found", "Caution")
                    txtPilot.Text = fclsMain.strUserName
                    lblPilotName.Text = fclsMain.strUserName
                    fclsMain.strCallsignFile = fclsMain.strLastCallsignFile
                    ' Leaving here skips GetCampFile, so nothing is reloaded for a name that was
                    ' rejected.
                    Exit Sub
                End If
                ' Reached only after an accepted name. GetCampFile loads strLastCallsignFile,
                ' which was just set to the new path.
                GetCampFile()

            ' Any other caption resets the control to the "Change" state with the textbox hidden.
            Case Else
                btnPilot.Text = "Change"
                txtPilot.Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' Loads the callsign file, updates every page that shows its name, tells the three bombing
    ''' controls which files are present, and loads the nav offsets and data card.
    ''' </summary>
    Public Sub GetCampFile()

        fclsMain.Cursor = Cursors.WaitCursor
        ' Picks the path in priority order: the last used file if it still exists, else a path
        ' built from strFalconDir, strCallsignLoc and strUserName, else strUserName.ini in
        ' ProgramPath.
        If IO.File.Exists(fclsMain.strLastCallsignFile) Then
            fclsMain.strCallsignFile = fclsMain.strLastCallsignFile
        ElseIf fclsMain.blnFalconFound Then
            fclsMain.strCallsignFile = fclsMain.strFalconDir & fclsMain.strCallsignLoc & fclsMain.strUserName & ".ini"
        ElseIf fclsMain.blnFalconInstalled Then
            fclsMain.strCallsignFile = fclsMain.strFalconDir & fclsMain.strCallsignLoc & fclsMain.strUserName & ".ini"
        Else
            ' Used only when neither flag is set, so the callsign file is then looked for next to
            ' the program.
            fclsMain.strCallsignFile = fclsMain.ProgramPath & "\" & fclsMain.strUserName & ".ini"
        End If

        ' If the chosen path does not exist, the method returns after restoring the cursor.
        ' blnCallsignDtcLoaded, the labels and the three controls then keep their previous state.
        If IO.File.Exists(fclsMain.strCallsignFile) = False Then
            fclsMain.Cursor = Cursors.Arrow
            Exit Sub
        End If

        ' The loaded flag is cleared before the load, so a failed load leaves it False and does
        ' not keep an earlier success.
        blnCallsignDtcLoaded = False
        lblCampSaved.Visible = False

        Dim LoadDTC As New clsLoadDTC
        Dim strFileName As String
        ' LoadCallsign's result, converted with CBool, becomes the new loaded flag that Check_DTC
        ' and the strDTC choice below depend on.
        blnCallsignDtcLoaded = CBool(LoadDTC.LoadCallsign(fclsMain.strCallsignFile, blnVersion))
        strFileName = IO.Path.GetFileName(fclsMain.strCallsignFile)
        ' Only the file name part is shown: the six labels on the waypoint pages here and the six
        ' on the system pages below.
        lblCallsignName.Text = strFileName
        lblTgtCallsignName.Text = strFileName
        lblLineCallsignName.Text = strFileName
        lblPptCallsignName.Text = strFileName
        lblOpenCallsignName.Text = strFileName
        lblHpnCallsignName.Text = strFileName

        lblCallsignEWS.Text = strFileName
        lblCallsignMFD.Text = strFileName
        lblCallsignRad.Text = strFileName
        lblCallsignNav.Text = strFileName
        lblCallsignSys.Text = strFileName
        lblCallsignWPN.Text = strFileName

        ' Chooses "Both" if a mission file is already loaded, else "Camp". For example, mission
        ' first then callsign gives "TE" and then "Both"; callsign alone gives "Camp".
        If blnMissionDtcLoaded Then
            fclsMain.cntPopUp.strDTC = "Both"
            fclsMain.cntHADB.strDTC = "Both"
            fclsMain.cntTOSS.strDTC = "Both"
        Else
            fclsMain.cntPopUp.strDTC = "Camp"
            fclsMain.cntHADB.strDTC = "Camp"
            fclsMain.cntTOSS.strDTC = "Camp"
        End If

        ' strDTC is assigned on all three controls before Camp_TE and CampTE are called.
        Camp_TE()

        fclsMain.cntPopUp.CampTE()
        fclsMain.cntHADB.CampTE()
        fclsMain.cntTOSS.CampTE()

        'Get Nav Offsets file here
        LoadDTC.GetCallsignNavOffsets(fclsMain.strCallsignFile)
        ' GetCallsignNavOffsets reads from the same file path and the same clsLoadDTC instance,
        ' before FillNAVOFFSETSdata and DoDataCard run.
        FillNAVOFFSETSdata()

        DoDataCard()

        ' blnReset is cleared before Check_DTC, so a successful load is shown as "Data Loaded"
        ' rather than the reset state.
        blnReset = False

        ' The saved flag is set only on success; after a failed load it keeps its earlier value.
        If blnCallsignDtcLoaded Then
            blnCallsignSaved = True
        End If

        Check_DTC()

        fclsMain.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Lets the user choose a mission .ini in campaigndir and loads it through GetTEFile.
    ''' Cancelling changes nothing.
    ''' </summary>
    Public Sub OpenTEFile()

        Dim ofd As New OpenFileDialog
        With ofd
            .Title = "Open TE.ini File"
            .InitialDirectory = fclsMain.campaigndir
            .FileName = IO.Path.GetFileName(fclsMain.strMissionFile)
            .DefaultExt = ".ini"
            .Filter = "Mission DTC File|*.ini"
        End With
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If IO.File.Exists(ofd.FileName) Then
                fclsMain.strMissionFile = ofd.FileName
                fclsMain.strLastMissionFile = ofd.FileName
                ' strMissionName holds only the file name part of the chosen path.
                fclsMain.strMissionName = IO.Path.GetFileName(fclsMain.strMissionFile)
                ' blnMissionLoaded is cleared before the load starts.
                fclsMain.blnMissionLoaded = False
                ' Passes False for blnBackup, so the result updates blnMissionDtcLoaded and the
                ' saved state. This method checks that the file exists; GetTEFile does not check.
                GetTEFile(fclsMain.strMissionFile, False)
            Else
                fclsMain.strMissionFile = ""
                MessageBox.Show("Mission File does not exist", "Caution", MessageBoxButtons.OK)
            End If
        End If
        ofd.Dispose()

    End Sub

    ''' <summary>
    ''' Loads a mission file and updates the mission labels, the three bombing controls and the copy
    ''' buttons. blnBackup chooses whether the load counts as the current mission.
    ''' </summary>
    Public Sub GetTEFile(ByVal fName As String, Optional ByVal blnBackup As Boolean = False)

        ' Marks the TE file as the load target, the same as btnGetTEFile_Click does.
        blnLoadCampOrTE = False

        fclsMain.Cursor = Cursors.WaitCursor
        lblTESaved.Visible = False

        Dim blnBackupLoaded As Boolean
        Dim LoadDTC As New clsLoadDTC
        If blnBackup Then
            ' A backup load passes False to LoadMission and keeps its result in a local variable.
            ' blnMissionDtcLoaded, strLastMissionFile and blnMissionSaved stay as they were, but
            ' the six labels still show the backup's file name.
            blnBackupLoaded = LoadDTC.LoadMission(fName, False, blnVersion)
            lblMissionName.Text = IO.Path.GetFileName(fName)
            lblTgtMissionName.Text = IO.Path.GetFileName(fName)
            lblLineMissionName.Text = IO.Path.GetFileName(fName)
            lblPptMissionName.Text = IO.Path.GetFileName(fName)
            lblOpenMissionName.Text = IO.Path.GetFileName(fName)
            lblHpnMissionName.Text = IO.Path.GetFileName(fName)
        Else
            ' A normal load passes True, stores the result as the mission loaded flag and records
            ' fName as the last mission file.
            blnMissionDtcLoaded = LoadDTC.LoadMission(fName, True, blnVersion)
            fclsMain.strLastMissionFile = fName
            lblMissionName.Text = IO.Path.GetFileName(fName)
            lblTgtMissionName.Text = IO.Path.GetFileName(fName)
            lblLineMissionName.Text = IO.Path.GetFileName(fName)
            lblPptMissionName.Text = IO.Path.GetFileName(fName)
            lblOpenMissionName.Text = IO.Path.GetFileName(fName)
            lblHpnMissionName.Text = IO.Path.GetFileName(fName)
            ' The mission is marked saved right after the load, whatever LoadMission returned.
            blnMissionSaved = True
        End If
        ' Mirrors the choice in GetCampFile: "Both" if a callsign file is loaded, else "TE".
        If blnCallsignDtcLoaded Then
            fclsMain.cntPopUp.strDTC = "Both"
            fclsMain.cntHADB.strDTC = "Both"
            fclsMain.cntTOSS.strDTC = "Both"

            ' blnCampTE is set to False on all three controls in both branches.
            fclsMain.cntPopUp.blnCampTE = False
            fclsMain.cntHADB.blnCampTE = False
            fclsMain.cntTOSS.blnCampTE = False
        Else
            fclsMain.cntPopUp.strDTC = "TE"
            fclsMain.cntHADB.strDTC = "TE"
            fclsMain.cntTOSS.strDTC = "TE"

            fclsMain.cntPopUp.blnCampTE = False
            fclsMain.cntHADB.blnCampTE = False
            fclsMain.cntTOSS.blnCampTE = False
        End If

        ' CampTE is called after strDTC and blnCampTE are set on each control.
        fclsMain.cntPopUp.CampTE()
        fclsMain.cntHADB.CampTE()
        fclsMain.cntTOSS.CampTE()

        ' Turns on all twelve copy buttons, two for each waypoint page (M to C and C to M), after
        ' any mission load, backup or not.
        btnCopyStptMtoC.Enabled = True
        btnCopyStptCtoM.Enabled = True
        btnCopyTgtMtoC.Enabled = True
        btnCopyTgtCtoM.Enabled = True
        btnCopyLineMtoC.Enabled = True
        btnCopyLineCtoM.Enabled = True
        btnCopyPptMtoC.Enabled = True
        btnCopyPptCtoM.Enabled = True
        btnCopyOpenMtoC.Enabled = True
        btnCopyOpenCtoM.Enabled = True
        btnCopyHpnMtoC.Enabled = True
        btnCopyHpnCtoM.Enabled = True
        ' blnCamp_TE is cleared before Camp_TE runs.
        blnCamp_TE = False

        ' Camp_TE runs first, then Check_DTC refreshes the status labels and the saved state from
        ' the flags set above.
        Camp_TE()
        Check_DTC()

        fclsMain.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Shows whether each file is loaded: a green "Data Loaded" with the path, or a red "Data NOT
    ''' Loaded" with the path hidden.
    ''' </summary>
    Public Sub Check_DTC()

        ' The callsign status is green only when the file is loaded and blnReset is False. A
        ' loaded file during a reset shows red, the same as when nothing is loaded.
        If blnCallsignDtcLoaded Then
            If blnReset = False Then
                lblCampLoaded.Text = "Data Loaded"
                lblCampLoaded.BackColor = Color.Green
                lblCallsignfName.Text = fclsMain.strCallsignFile
                lblCallsignfName.Visible = True
            ElseIf blnReset = True Then
                lblCampLoaded.Text = "Data NOT Loaded"
                lblCampLoaded.BackColor = Color.Red
                lblCallsignfName.Visible = False
            End If
        Else
            lblCampLoaded.Text = "Data NOT Loaded"
            lblCampLoaded.BackColor = Color.Red
            lblCallsignfName.Visible = False
        End If

        If blnMissionDtcLoaded Then
            lblTELoaded.Text = "Data Loaded"
            lblTELoaded.BackColor = Color.Green
            ' Shows fclsMain.strMissionFile. GetTEFile does not set that field itself; OpenTEFile
            ' sets it before the load.
            lblTEfName.Text = fclsMain.strMissionFile
            lblTEfName.Visible = True
        Else
            lblTELoaded.Text = "Data NOT Loaded"
            lblTELoaded.BackColor = Color.Red
            lblTEfName.Visible = False
        End If

        ' Runs last, so the saved state is worked out after both status labels have been updated.
        Check_Saved_Status()

    End Sub

End Class
