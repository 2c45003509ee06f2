' Loads cockpit view, weapon, laser, sensor and lighting settings from an INI-style file into the
' settings objects held on fclsMain, with one method per file section. Each method does nothing
' unless the file exists, reads its keys through objIni.INIRead, and stores the parsed number, or
' a fixed default when the text is not numeric. The view, OTW, master arm, sensor power and
' interior lighting readers also tick or clear an include checkbox on fclsMain.cntDTC, depending
' on whether their key text is empty. GetCallsignView and GetCallsignOtw both set chbViewsIncl, so
' whichever of them runs last decides that checkbox.
Imports System.IO

Partial Public Class clsLoadDTC

    ''' <summary>
    ''' Reads the WideView key and uses the presence of that one key to decide whether views count
    ''' as included.
    ''' </summary>
    Public Sub GetCallsignView(ByVal fName As String)
        Dim strVal As String

        ' When the file is missing, both the checkbox and WideView keep whatever values they
        ' already had.
        If File.Exists(fName) Then
            ' Check cockpit view settings
            strVal = objIni.INIRead(fName, "Cockpit View", "WideView")
            ' The checkbox follows non-empty text, not valid text, so a value such as "abc" ticks
            ' the box while WideView still falls back to 0.
            If strVal <> "" Then
                fclsMain.cntDTC.chbViewsIncl.CheckState = CheckState.Checked
            Else
                fclsMain.cntDTC.chbViewsIncl.CheckState = CheckState.Unchecked
            End If

            If IsNumeric(strVal) Then
                ' CInt rounds half to even, so "2.5" becomes 2 and "3.5" becomes 4. Numeric text
                ' beyond the Integer range passes IsNumeric, but CInt then throws an
                ' OverflowException.
                fclsMain.CampView.WideView = CInt(strVal)
            Else
                fclsMain.CampView.WideView = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as GetCallsignView, but reads the OTW Mode key.
    ''' </summary>
    Public Sub GetCallsignOtw(ByVal fName As String)
        Dim strVal As String

        If File.Exists(fName) Then
            ' Check cockpit view settings
            strVal = objIni.INIRead(fName, "OTW", "Mode")
            If strVal <> "" Then
                ' Writes the same chbViewsIncl checkbox as GetCallsignView, so calling both leaves
                ' the box in the state set by the later call.
                fclsMain.cntDTC.chbViewsIncl.CheckState = CheckState.Checked
            Else
                fclsMain.cntDTC.chbViewsIncl.CheckState = CheckState.Unchecked
            End If

            If IsNumeric(strVal) Then
                fclsMain.CampOTW.Mode = CInt(strVal)
            Else
                fclsMain.CampOTW.Mode = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads only the MasterArm key, which decides both chbMasterArmIncl and the stored MasterArm
    ''' value.
    ''' </summary>
    Public Sub GetCallsignWeapons(ByVal fName As String)
        Dim strVal As String

        If File.Exists(fName) Then
            ' Check master arm settings
            strVal = objIni.INIRead(fName, "Weapons", "MasterArm")
            ' An empty or missing key clears the checkbox, and MasterArm is then reset to 0 below.
            If strVal <> "" Then
                fclsMain.cntDTC.chbMasterArmIncl.CheckState = CheckState.Checked
            Else
                fclsMain.cntDTC.chbMasterArmIncl.CheckState = CheckState.Unchecked
            End If

            If IsNumeric(strVal) Then
                fclsMain.CampWeapons.MasterArm = CInt(strVal)
            Else
                fclsMain.CampWeapons.MasterArm = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The laser section has no include checkbox, so only the three laser values are set.
    ''' </summary>
    Sub GetCallsignLaser(ByVal fName As String)
        Dim strVal As String

        If File.Exists(fName) Then
            ' The LaserST fallback is 8, while the two code fallbacks below are both 1688.
            strVal = objIni.INIRead(fName, "Laser", "LaserST")
            If IsNumeric(strVal) Then
                fclsMain.CampLaser.LaserST = CInt(strVal)
            Else
                fclsMain.CampLaser.LaserST = 8
            End If

            strVal = objIni.INIRead(fName, "Laser", "LaserTGP")
            If IsNumeric(strVal) Then
                ' CShort limits the code to -32768..32767, and larger numeric text throws. A
                ' fraction is rounded, so "1688.6" becomes 1689.
                fclsMain.CampLaser.LaserCode = CShort(strVal)
            Else
                fclsMain.CampLaser.LaserCode = 1688
            End If

            strVal = objIni.INIRead(fName, "Laser", "LaserLST")
            If IsNumeric(strVal) Then
                fclsMain.CampLaser.LSTCode = CShort(strVal)
            Else
                fclsMain.CampLaser.LSTCode = 1688
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three AIM keys each fall back to 0 when missing or not numeric.
    ''' </summary>
    Sub GetCallsignAIM(ByVal fName As String)
        Dim strVal As String

        If File.Exists(fName) Then
            strVal = objIni.INIRead(fName, "FCC_AIM", "AIM-9_Spot/Scan")
            If IsNumeric(strVal) Then
                fclsMain.CampAIM.SpotScan = CInt(strVal)
            Else
                fclsMain.CampAIM.SpotScan = 0
            End If

            strVal = objIni.INIRead(fName, "FCC_AIM", "AIM-9_TD/BP")
            If IsNumeric(strVal) Then
                fclsMain.CampAIM.TD_BP = CInt(strVal)
            Else
                fclsMain.CampAIM.TD_BP = 0
            End If

            strVal = objIni.INIRead(fName, "FCC_AIM", "AIM120_TargetSize")
            If IsNumeric(strVal) Then
                fclsMain.CampAIM.TargetSize = CInt(strVal)
            Else
                fclsMain.CampAIM.TargetSize = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Missing or non-numeric direction and waypoint values fall back to 1, while the power flag
    ''' falls back to 0.
    ''' </summary>
    Sub GetCallsignAGM(ByVal fName As String)
        Dim strVal As String

        If File.Exists(fName) Then
            strVal = objIni.INIRead(fName, "FCC_AGM", "Maverick_AutoPwr")
            If IsNumeric(strVal) Then
                fclsMain.CampAGM.Mav_AutoPwr = CInt(strVal)
            Else
                fclsMain.CampAGM.Mav_AutoPwr = 0
            End If

            strVal = objIni.INIRead(fName, "FCC_AGM", "Maverick_AutoPwrDir")
            If IsNumeric(strVal) Then
                fclsMain.CampAGM.Mav_AutoPwrDir = CInt(strVal)
            Else
                fclsMain.CampAGM.Mav_AutoPwrDir = 1
            End If

            strVal = objIni.INIRead(fName, "FCC_AGM", "Maverick_AutoPwrWpt")
            If IsNumeric(strVal) Then
                fclsMain.CampAGM.Mav_AutoPwrWpt = CInt(strVal)
            Else
                fclsMain.CampAGM.Mav_AutoPwrWpt = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both profiles read the same key set, prefixed with "Profile1_" or "Profile2_". Their
    ''' defaults are identical except Submode, which is 8 for Profile1 and 7 for Profile2.
    ''' </summary>
    Sub GetCallsignAGB(ByVal fName As String)
        Dim strVal As String

        If File.Exists(fName) Then
            ' Profile1
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_Submode")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile1.Submode = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile1.Submode = 8
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_Fuze")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile1.Fuze = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile1.Fuze = 1
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_SGL/PAIR")
            If IsNumeric(strVal) Then
                ' The SGL/PAIR slash is part of the key name as stored in the file.
                fclsMain.CampAGB.Profile1.SGL_PAIR = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile1.SGL_PAIR = 0
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_Release_Spacing")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile1.Release_Spacing = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile1.Release_Spacing = 175
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_Release_Pulse")
            If IsNumeric(strVal) Then
                ' The stored pulse is the file value plus one. For example, "2" gives 3, and "2.5"
                ' gives 3.5, which rounds half to even to 4. The fallback of 0 is not shifted.
                fclsMain.CampAGB.Profile1.Release_Pulse = CInt(CDbl(strVal) + 1)
            Else
                fclsMain.CampAGB.Profile1.Release_Pulse = 0
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_Release_Angle")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile1.Release_Angle = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile1.Release_Angle = 45
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_C1_AD1")
            If IsNumeric(strVal) Then
                ' CSng keeps fractions, so "412.5" is stored as 412.5 rather than rounded like the
                ' integer fields.
                fclsMain.CampAGB.Profile1.C1_AD1 = CSng(strVal)
            Else
                fclsMain.CampAGB.Profile1.C1_AD1 = 400
            End If
            ' Profile1_C1_AD2
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_C1_AD2")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile1.C1_AD2 = CSng(strVal)
            Else
                fclsMain.CampAGB.Profile1.C1_AD2 = 600
            End If
            ' Profile1_C2_AD
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_C2_AD")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile1.C2_AD = CSng(strVal)
            Else
                fclsMain.CampAGB.Profile1.C2_AD = 150
            End If

            ' Profile1_C2_BA
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile1_C2_BA")
            If IsNumeric(strVal) Then
                ' C2_BA is converted with CInt, so unlike C2_AD it is stored as a whole number.
                fclsMain.CampAGB.Profile1.C2_BA = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile1.C2_BA = 500
            End If

            ' Profile2
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_Submode")
            If IsNumeric(strVal) Then
                ' The Profile2 block mirrors Profile1 line for line, so a change to one profile's
                ' keys or defaults needs the same change in the other.
                fclsMain.CampAGB.Profile2.Submode = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile2.Submode = 7
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_Fuze")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.Fuze = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile2.Fuze = 1
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_SGL/PAIR")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.SGL_PAIR = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile2.SGL_PAIR = 0
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_Release_Spacing")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.Release_Spacing = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile2.Release_Spacing = 175
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_Release_Pulse")
            If IsNumeric(strVal) Then
                ' Uses the same plus-one shift as Profile1, so "0" in the file is stored as 1.
                fclsMain.CampAGB.Profile2.Release_Pulse = CInt(CDbl(strVal) + 1)
            Else
                fclsMain.CampAGB.Profile2.Release_Pulse = 0
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_Release_Angle")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.Release_Angle = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile2.Release_Angle = 45
            End If
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_C1_AD1")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.C1_AD1 = CSng(strVal)
            Else
                fclsMain.CampAGB.Profile2.C1_AD1 = 400
            End If
            ' Profile2_C1_AD2
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_C1_AD2")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.C1_AD2 = CSng(strVal)
            Else
                fclsMain.CampAGB.Profile2.C1_AD2 = 600
            End If
            ' Profile2_C2_AD
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_C2_AD")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.C2_AD = CSng(strVal)
            Else
                fclsMain.CampAGB.Profile2.C2_AD = 150
            End If

            ' Profile2_C2_BA
            strVal = objIni.INIRead(fName, "FCC_AGB", "Profile2_C2_BA")
            If IsNumeric(strVal) Then
                fclsMain.CampAGB.Profile2.C2_BA = CInt(strVal)
            Else
                fclsMain.CampAGB.Profile2.C2_BA = 500
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the RALT key is read, and it decides both chbSnsrPowerIncl and CampSnsr.Ralt.
    ''' </summary>
    Sub GetCallsignSnsr(ByVal fName As String)
        Dim strVal As String
        If File.Exists(fName) Then
            ' Check sensor power settings
            strVal = objIni.INIRead(fName, "SNSR_PWR", "RALT")
            ' Empty text clears the sensor-power checkbox, while non-numeric but non-empty text
            ' still ticks it and stores 0.
            If strVal <> "" Then
                fclsMain.cntDTC.chbSnsrPowerIncl.CheckState = CheckState.Checked
            Else
                fclsMain.cntDTC.chbSnsrPowerIncl.CheckState = CheckState.Unchecked
            End If

            If IsNumeric(strVal) Then
                fclsMain.CampSnsr.Ralt = CInt(strVal)
            Else
                fclsMain.CampSnsr.Ralt = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the DED key is read, and it decides both chbIntLghtIncl and CampLightning.DED.
    ''' </summary>
    Sub GetCallsignLight(ByVal fName As String)
        Dim strVal As String
        If File.Exists(fName) Then
            ' Check interior lighting settings
            strVal = objIni.INIRead(fName, "INT_LIGHTING", "DED")
            ' As with the other include checkboxes, the tick depends only on whether DED has any
            ' text at all.
            If strVal <> "" Then
                fclsMain.cntDTC.chbIntLghtIncl.CheckState = CheckState.Checked
            Else
                fclsMain.cntDTC.chbIntLghtIncl.CheckState = CheckState.Unchecked
            End If

            If IsNumeric(strVal) Then
                fclsMain.CampLightning.DED = CInt(strVal)
            Else
                fclsMain.CampLightning.DED = 0
            End If
        End If
    End Sub

End Class
