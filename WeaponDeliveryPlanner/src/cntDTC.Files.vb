Imports System.IO

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " Partial DTC files "
    ''' <summary>
    ''' Asks for a partial DTC file of the given kind ("line", "ppt", "target", "open", "hpn",
    ''' "ews", "mfd", "rad", "sys", "wpn"), starting at the last file of that kind, and loads it
    ''' through the kind's loader. The chosen file becomes the last file of that kind.
    ''' </summary>
    Private Sub Open_File(ByVal strKind As String)
        Dim ofd As New OpenFileDialog
        Dim strFile As String = GetKindFile(strKind)
        With ofd
            .Title = "Open " & GetKindTitle(strKind) & " File"
            .InitialDirectory = Path.GetDirectoryName(strFile)
            .FileName = Path.GetFileName(strFile)
            .DefaultExt = Path.GetExtension(strFile)
            .Filter = GetKindTitle(strKind) & " File|*" & Path.GetExtension(strFile) & "|All Files|*.*"
        End With
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If File.Exists(ofd.FileName) Then
                SetKindFile(strKind, ofd.FileName)
                LoadKind(strKind, ofd.FileName)
            Else
                MessageBox.Show(ofd.FileName & " does not exist", "Caution", MessageBoxButtons.OK)
            End If
        End If
        ofd.Dispose()
    End Sub

    ''' <summary>
    ''' Asks where to save a partial DTC file of the given kind (see Open_File) and writes it
    ''' through the kind's writer.
    ''' </summary>
    Private Sub Save_File(ByVal strKind As String)
        Dim sfd As New SaveFileDialog
        Dim strFile As String = GetKindFile(strKind)
        With sfd
            .Title = "Save " & GetKindTitle(strKind) & " File"
            .InitialDirectory = Path.GetDirectoryName(strFile)
            .FileName = Path.GetFileName(strFile)
            .DefaultExt = Path.GetExtension(strFile)
            .Filter = GetKindTitle(strKind) & " File|*" & Path.GetExtension(strFile) & "|All Files|*.*"
        End With
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            SetKindFile(strKind, sfd.FileName)
            SaveKind(strKind, sfd.FileName)
            MessageBox.Show(sfd.FileName & " saved.", "Message", MessageBoxButtons.OK)
        End If
        sfd.Dispose()
    End Sub

    ''' <summary>
    ''' Reads a partial file of the given kind into fclsMain and refills its tab.
    ''' </summary>
    Private Sub LoadKind(ByVal strKind As String, ByVal fName As String)
        Dim LoadDTC As New clsLoadDTC
        Select Case strKind
            Case "line"
                LoadLine(fName)
            Case "ppt"
                LoadPTH(fName)
            Case "target"
                LoadTarget(fName)
            Case "open"
                LoadOpen(fName)
            Case "hpn"
                LoadHpn(fName)
            Case "ews"
                LoadEWS(fName)
            Case "mfd"
                LoadDTC.GetCallsignMFD(fName)
                LoadDTC.GetCallsignBullseye(fName)
                FillMFD()
            Case "rad"
                LoadRadio(fName)
            Case "sys"
                LoadSystems(fName)
            Case "wpn"
                LoadDTC.GetCallsignAIM(fName)
                LoadDTC.GetCallsignAGM(fName)
                LoadDTC.GetCallsignAGB(fName)
                FillWeapondata()
        End Select
    End Sub

    ''' <summary>
    ''' Writes fclsMain's data of the given kind into fName.
    ''' </summary>
    Private Sub SaveKind(ByVal strKind As String, ByVal fName As String)
        Dim SaveDTC As New clsSaveDTC
        Select Case strKind
            Case "line"
                SaveLine(fName)
            Case "ppt"
                SavePTH(fName)
            Case "target"
                SaveTarget(fName)
            Case "open"
                SaveOpen(fName)
            Case "hpn"
                SaveHpn(fName)
            Case "ews"
                SaveEWS(fName)
            Case "mfd"
                SaveDTC.SaveCallsign_MFD(fName)
                SaveDTC.SaveCallsign_Bullseye(fName)
            Case "rad"
                SaveDTC.SaveCallsign_Radio(fName)
                SaveDTC.SaveCallsign_Comm(fName)
            Case "sys"
                SaveSystems(fName)
            Case "wpn"
                SaveDTC.SaveCallsign_AIM(fName)
                SaveDTC.SaveCallsign_AGM(fName)
                SaveDTC.SaveCallsign_AGB(fName)
        End Select
    End Sub

    Private Function GetKindFile(ByVal strKind As String) As String
        Dim strFile As String = ""
        Select Case strKind
            Case "line" : strFile = fclsMain.strLine_file
            Case "ppt" : strFile = fclsMain.strPPT_file
            Case "target" : strFile = fclsMain.strTarget_file
            Case "open" : strFile = fclsMain.strOpen_file
            Case "hpn" : strFile = fclsMain.strHpn_file
            Case "ews" : strFile = fclsMain.strEWS_file
            Case "mfd" : strFile = fclsMain.strMFD_file
            Case "rad" : strFile = fclsMain.strRadio_file
            Case "sys" : strFile = fclsMain.strSystems_file
            Case "wpn" : strFile = fclsMain.strWeapons_file
        End Select
        ' A kind without a remembered file starts in the program's Files folder.
        If strFile = "" Then strFile = ProgramPath & "\Files\" & strKind & "." & strKind
        Return strFile
    End Function

    Private Sub SetKindFile(ByVal strKind As String, ByVal strFile As String)
        Select Case strKind
            Case "line" : fclsMain.strLine_file = strFile
            Case "ppt" : fclsMain.strPPT_file = strFile
            Case "target" : fclsMain.strTarget_file = strFile
            Case "open" : fclsMain.strOpen_file = strFile
            Case "hpn" : fclsMain.strHpn_file = strFile
            Case "ews" : fclsMain.strEWS_file = strFile
            Case "mfd" : fclsMain.strMFD_file = strFile
            Case "rad" : fclsMain.strRadio_file = strFile
            Case "sys" : fclsMain.strSystems_file = strFile
            Case "wpn" : fclsMain.strWeapons_file = strFile
        End Select
    End Sub

    Private Function GetKindTitle(ByVal strKind As String) As String
        Select Case strKind
            Case "line" : Return "Line"
            Case "ppt" : Return "PPT"
            Case "target" : Return "Target"
            Case "open" : Return "Open STPT"
            Case "hpn" : Return "Harpoon STPT"
            Case "ews" : Return "EWS"
            Case "mfd" : Return "MFD"
            Case "rad" : Return "Radio"
            Case "sys" : Return "Systems"
            Case "wpn" : Return "Weapons"
        End Select
        Return strKind
    End Function

    ''' <summary>
    ''' Reads the radio presets and comm settings of fName and shows them (the Blue/Red presets and
    ''' Open_File "rad").
    ''' </summary>
    Private Sub LoadRadio(ByVal fName As String)
        Dim LoadDTC As New clsLoadDTC
        LoadDTC.GetCallsignRadio(fName)
        LoadDTC.GetCallsignComm(fName)
        FillRadiodata()
    End Sub

    ''' <summary>
    ''' Shows the weapon settings of fclsMain on the Weapons tab. Each changed index raises its
    ''' handler, which writes the same value back and passes it on to the data card.
    ''' </summary>
    Private Sub FillWeapondata()
        If Not blnLoaded Or Not fclsMain.blnLoaded Then Exit Sub
        If tabWeapons.IsDisposed Then Exit Sub

        SetIndex(cboAIM9_Spot_Scan, fclsMain.CampAIM.SpotScan)
        SetIndex(cboAIM9_TD_BP, fclsMain.CampAIM.TD_BP)
        SetIndex(cboAIM120, fclsMain.CampAIM.TargetSize)
        SetIndex(cboPower, fclsMain.CampAGM.Mav_AutoPwr)
        SetIndex(cboPowerDir, fclsMain.CampAGM.Mav_AutoPwrDir - 1)
        SetIndex(cboPowerWpt, fclsMain.CampAGM.Mav_AutoPwrWpt)

        ' Submode codes 8, 7, 9, 10 are the combo entries 0 to 3 (cboP1_SubMode handler).
        SetIndex(cboP1_SubMode, Array.IndexOf(New Integer() {8, 7, 9, 10}, fclsMain.CampAGB.Profile1.Submode))
        SetIndex(cboP1_Fuze, fclsMain.CampAGB.Profile1.Fuze)
        SetIndex(cboP1_SGL_PAIR, fclsMain.CampAGB.Profile1.SGL_PAIR)
        mxtP1_Spacing.Text = CStr(fclsMain.CampAGB.Profile1.Release_Spacing)
        mxtP1_Pulse.Text = CStr(fclsMain.CampAGB.Profile1.Release_Pulse)
        mxtP1_Angle.Text = CStr(fclsMain.CampAGB.Profile1.Release_Angle)
        mxtP1_C1_AD1.Text = Format(fclsMain.CampAGB.Profile1.C1_AD1, "#0.00")
        mxtP1_C1_AD2.Text = Format(fclsMain.CampAGB.Profile1.C1_AD2, "#0.00")
        mxtP1_C2_AD.Text = Format(fclsMain.CampAGB.Profile1.C2_AD, "#0.00")
        mxtP1_C2_BA.Text = CStr(fclsMain.CampAGB.Profile1.C2_BA)

        SetIndex(cboP2_SubMode, Array.IndexOf(New Integer() {8, 7, 9, 10}, fclsMain.CampAGB.Profile2.Submode))
        SetIndex(cboP2_Fuze, fclsMain.CampAGB.Profile2.Fuze)
        SetIndex(cboP2_SGL_PAIR, fclsMain.CampAGB.Profile2.SGL_PAIR)
        mxtP2_Spacing.Text = CStr(fclsMain.CampAGB.Profile2.Release_Spacing)
        mxtP2_Pulse.Text = CStr(fclsMain.CampAGB.Profile2.Release_Pulse)
        mxtP2_Angle.Text = CStr(fclsMain.CampAGB.Profile2.Release_Angle)
        mxtP2_C1_AD1.Text = Format(fclsMain.CampAGB.Profile2.C1_AD1, "#0.00")
        mxtP2_C1_AD2.Text = Format(fclsMain.CampAGB.Profile2.C1_AD2, "#0.00")
        mxtP2_C2_AD.Text = Format(fclsMain.CampAGB.Profile2.C2_AD, "#0.00")
        mxtP2_C2_BA.Text = CStr(fclsMain.CampAGB.Profile2.C2_BA)

        DoDataCard()
    End Sub

    ''' <summary>
    ''' A stored value outside the combo's entries shows the first entry.
    ''' </summary>
    Private Sub SetIndex(ByVal cbo As ComboBox, ByVal intIndex As Integer)
        If intIndex < 0 Or intIndex >= cbo.Items.Count Then intIndex = 0
        If cbo.Items.Count > 0 Then cbo.SelectedIndex = intIndex
    End Sub
#End Region

End Class
