' Loads a callsign's saved navigation offsets, HUD settings and ICP settings from an INI file into
' the shared campaign objects on fclsMain, reading each value through objIni.INIRead. Each loader
' first checks that the file exists and otherwise returns without changing any stored value, so
' earlier settings survive a missing file. Every key is read as text, tested with IsNumeric and
' converted, and a missing or non-numeric value is replaced by a fixed default. Nav offset records
' are comma-separated lists split field by field with fclsMain.FirstWordComma and
' CutFirstWordComma. The three loaders read separate INI sections and write separate objects.
Imports System.IO

Partial Public Class clsLoadDTC


    ''' <summary>
    ''' Fills fclsMain.CampNavOffsets from the NAV OFFSETS section: the mode selector, four
    ''' steerpoint-based records (VIP, VIPPUP, VRP, VRPPUP) and two pairs of offset-aim records
    ''' whose steerpoint comes from the key name rather than from the value.
    ''' </summary>
    Sub GetCallsignNavOffsets(ByVal fName As String)

        If File.Exists(fName) = False Then Exit Sub
        Dim R1 As String
        Dim S_R, S_E, S_N As String
        Dim sa As String

        ' Modesel is kept only when it is numeric, at least 0 and below 3; anything else,
        ' including an absent key, sets 0.
        sa = objIni.INIRead(fName, "NAV OFFSETS", "Modesel")
        If IsNumeric(sa) Then
            If CDbl(sa) >= 0 And CDbl(sa) < 3 Then
                fclsMain.CampNavOffsets.Modesel = CInt(sa)
            Else
                fclsMain.CampNavOffsets.Modesel = 0
            End If

        Else
            fclsMain.CampNavOffsets.Modesel = 0
        End If


        '        VIP=6,299,147,53922,466!
        '  VIPPUP=0,0,0,0,0!
        '  VRP=7,251,71,11397,0!
        ' VRPPUP=0,0,0,0,0!


        sa = objIni.INIRead(fName, "NAV OFFSETS", "VIP")

        ' FirstWordComma takes the text before the first comma and CutFirstWordComma drops it, so
        ' the first four fields become steerpoint, bearing, range and elevation. For
        ' 6,299,147,53922,466 this gives Stpt 6, Bearing 299, Range 147, Elv 53922; the fifth
        ' field is never read.
        S_N = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.VIP.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.VIP.Stpt = 0
        End If
        ' Bearing is the only field converted with CSng, so it keeps fractions. Stpt, Range and
        ' Elv go through CInt, which rounds to the nearest integer with halves to even (147.5
        ' stores 148) and throws if the number is beyond Integer range.
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.VIP.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.VIP.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.VIP.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.VIP.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.VIP.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.VIP.Elv = 0
        End If
        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"

        ' VIPPUP, VRP and VRPPUP repeat the VIP parsing with the same field order; each field that
        ' is not numeric stores 0 independently of the other fields.
        sa = objIni.INIRead(fName, "NAV OFFSETS", "VIPPUP")

        S_N = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.VIPPUP.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.VIPPUP.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.VIPPUP.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.VIPPUP.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.VIPPUP.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.VIPPUP.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.VIPPUP.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.VIPPUP.Elv = 0
        End If
        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"

        sa = objIni.INIRead(fName, "NAV OFFSETS", "VRP")

        S_N = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.VRP.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.VRP.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.VRP.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.VRP.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.VRP.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.VRP.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.VRP.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.VRP.Elv = 0
        End If
        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"

        sa = objIni.INIRead(fName, "NAV OFFSETS", "VRPPUP")

        S_N = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.VRPPUP.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.VRPPUP.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.VRPPUP.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.VRPPUP.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.VRPPUP.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.VRPPUP.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.VRPPUP.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.VRPPUP.Elv = 0
        End If

        ' Starts at 3 and 4 so that, if no OA1-n key is found, the two offset-aim pairs are read
        ' from steerpoints 3 and 4.
        Dim firstPairStpt As Integer = 3
        Dim secondPairStpt As Integer = 4
        ' Scans OA1-0 through OA1-23 for the first key with a non-empty value; its index becomes
        ' the first pair's steerpoint. Only OA1 keys are searched, so an OA2 entry alone does not
        ' move the pair. Example: if OA1-0 to OA1-6 are empty and OA1-7 is set, the pairs use
        ' steerpoints 7 and 8.
        For i As Integer = 0 To 23
            S_N = "OA1-" & CStr(i)
            sa = objIni.INIRead(fName, "NAV OFFSETS", S_N)
            If sa <> "" Then
                firstPairStpt = i
                Exit For
            End If

        Next

        ' The second pair is the steerpoint right after the first, even when the found index is
        ' 23, which makes it 24, outside the scanned range.
        secondPairStpt = firstPairStpt + 1

        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"
        S_N = "OA1-" & CStr(firstPairStpt)
        sa = objIni.INIRead(fName, "NAV OFFSETS", S_N)

        ' For OA records the steerpoint is the key's index, not a field of the value, so the
        ' value's first three fields are bearing, range and elevation. Because S_N is built with
        ' CStr from an Integer, the IsNumeric test below always passes.
        S_N = CStr(firstPairStpt)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.OA1_1.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.OA1_1.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.OA1_1.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.OA1_1.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.OA1_1.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.OA1_1.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.OA1_1.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.OA1_1.Elv = 0
        End If
        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"
        ' OA2 at the same steerpoint fills OA2_1, parsed with the same three-field layout as OA1.
        S_N = "OA2-" & CStr(firstPairStpt)
        sa = objIni.INIRead(fName, "NAV OFFSETS", S_N)

        S_N = CStr(firstPairStpt)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.OA2_1.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.OA2_1.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.OA2_1.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.OA2_1.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.OA2_1.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.OA2_1.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.OA2_1.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.OA2_1.Elv = 0
        End If


        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"
        ' Second pair: OA1 and OA2 at secondPairStpt fill OA1_2 and OA2_2, again with the
        ' steerpoint taken from the key index.
        S_N = "OA1-" & CStr(secondPairStpt)
        sa = objIni.INIRead(fName, "NAV OFFSETS", S_N)

        S_N = CStr(secondPairStpt)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.OA1_2.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.OA1_2.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.OA1_2.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.OA1_2.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.OA1_2.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.OA1_2.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.OA1_2.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.OA1_2.Elv = 0
        End If
        S_N = "0"
        S_R = "0"
        R1 = "0"
        S_E = "0"
        S_N = "OA2-" & CStr(secondPairStpt)
        sa = objIni.INIRead(fName, "NAV OFFSETS", S_N)

        S_N = CStr(secondPairStpt)
        S_R = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        R1 = fclsMain.FirstWordComma(sa)
        sa = fclsMain.CutFirstWordComma(sa)
        S_E = fclsMain.FirstWordComma(sa)
        If IsNumeric(S_N) = True Then
            fclsMain.CampNavOffsets.OA2_2.Stpt = CInt(S_N)
        Else
            fclsMain.CampNavOffsets.OA2_2.Stpt = 0
        End If
        If IsNumeric(S_R) = True Then
            fclsMain.CampNavOffsets.OA2_2.Bearing = CSng(S_R)
        Else
            fclsMain.CampNavOffsets.OA2_2.Bearing = 0
        End If

        If IsNumeric(R1) = True Then
            fclsMain.CampNavOffsets.OA2_2.Range = CInt(R1)
        Else
            fclsMain.CampNavOffsets.OA2_2.Range = 0
        End If
        If IsNumeric(S_E) = True Then
            fclsMain.CampNavOffsets.OA2_2.Elv = CInt(S_E)
        Else
            fclsMain.CampNavOffsets.OA2_2.Elv = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills fclsMain.CampHud from the Hud section and ticks the DTC form's HUD include checkbox
    ''' when the file carries HUD data.
    ''' </summary>
    Sub GetCallsignHud(ByVal fName As String)
        Dim sa, sclr, sScales, sSymWheelPos As String
        If File.Exists(fName) = False Then Exit Sub
        sclr = objIni.INIRead(fName, "Hud", "Color")
        sScales = objIni.INIRead(fName, "Hud", "Scales")
        sa = objIni.INIRead(fName, "Hud", "Brightness")
        Dim sfpm As String = objIni.INIRead(fName, "Hud", "FPM")
        Dim sDED As String = objIni.INIRead(fName, "Hud", "DED")
        Dim sVelocity As String = objIni.INIRead(fName, "Hud", "Velocity")
        Dim sAlt As String = objIni.INIRead(fName, "Hud", "Alt")
        sSymWheelPos = objIni.INIRead(fName, "Hud", "SymWheelPos")

        ' The include box is checked when any of Color, Scales, Brightness, FPM, DED, Velocity or
        ' Alt is non-empty; SymWheelPos is read but does not count. The values below are parsed
        ' either way, so an unchecked box still leaves defaults in CampHud.
        If sclr <> "" Or sScales <> "" Or sa <> "" Or sfpm <> "" Or sDED <> "" Or sVelocity <> "" Or sAlt <> "" Then

            fclsMain.cntDTC.chbHudIncl.CheckState = CheckState.Checked

        Else

            fclsMain.cntDTC.chbHudIncl.CheckState = CheckState.Unchecked

        End If

        ' A numeric color is passed through CheckHUDcolor before storing; a missing or non-numeric
        ' one falls back to the constant &HFF00FF00.
        If IsNumeric(sclr) = True Then
            fclsMain.CampHud.Color = CheckHUDcolor(CInt(sclr))
        Else
            fclsMain.CampHud.Color = &HFF00FF00
        End If
        ' Defaults for absent or non-numeric keys: Scales, Brightness, Velocity and Alt get 1, FPM
        ' and DED get 0, and SymWheelPos gets 1000.
        If IsNumeric(sScales) = True Then
            fclsMain.CampHud.Scales = CInt(sScales)
        Else
            fclsMain.CampHud.Scales = 1
        End If
        If IsNumeric(sa) = True Then
            fclsMain.CampHud.Brightness = CInt(sa)
        Else
            fclsMain.CampHud.Brightness = 1
        End If

        If IsNumeric(sfpm) = True Then
            fclsMain.CampHud.FPM = CInt(sfpm)
        Else
            fclsMain.CampHud.FPM = 0
        End If

        If IsNumeric(sDED) = True Then
            fclsMain.CampHud.DED = CInt(sDED)
        Else
            fclsMain.CampHud.DED = 0
        End If
        If IsNumeric(sVelocity) = True Then
            fclsMain.CampHud.Velocity = CInt(sVelocity)
        Else
            fclsMain.CampHud.Velocity = 1
        End If
        If IsNumeric(sAlt) = True Then
            fclsMain.CampHud.Alt = CInt(sAlt)
        Else
            fclsMain.CampHud.Alt = 1
        End If

        If IsNumeric(sSymWheelPos) = True Then
            fclsMain.CampHud.SymWheelPos = CInt(sSymWheelPos)
        Else
            fclsMain.CampHud.SymWheelPos = 1000
        End If

    End Sub

    ''' <summary>
    ''' Fills fclsMain.CampICP from the ICP section; key names must match exactly, including the
    ''' spaces in the Alow and Manual Wingspan keys and the underscore in Bingo_Fuel.
    ''' </summary>
    Sub GetCallsignIcp(ByVal fName As String)
        Dim sa As String

        If File.Exists(fName) = False Then Exit Sub

        ' MasterMode defaults to 1 when absent or non-numeric and is not range checked here.
        sa = objIni.INIRead(fName, "ICP", "MasterMode")
        If IsNumeric(sa) = True Then

            fclsMain.CampICP.MasterMode = CInt(sa)
        Else

            fclsMain.CampICP.MasterMode = 1
        End If

        ' AlowAGL, ManualWingspan and BingoFuel use CSng and keep fractions, while AlowMSL and
        ' AlowTFAdv use CInt and round; the defaults are 300, 10000, 400, 35 and 1500 in key
        ' order.
        sa = objIni.INIRead(fName, "ICP", "Alow AGL")
        If IsNumeric(sa) = True Then
            fclsMain.CampICP.AlowAGL = CSng(sa)

        Else
            fclsMain.CampICP.AlowAGL = 300
        End If

        sa = objIni.INIRead(fName, "ICP", "Alow MSL")
        If IsNumeric(sa) = True Then
            fclsMain.CampICP.AlowMSL = CInt(sa)

        Else
            fclsMain.CampICP.AlowMSL = 10000
        End If

        sa = objIni.INIRead(fName, "ICP", "Alow TFAdv")
        If IsNumeric(sa) = True Then
            fclsMain.CampICP.AlowTFAdv = CInt(sa)

        Else
            fclsMain.CampICP.AlowTFAdv = 400
        End If

        sa = objIni.INIRead(fName, "ICP", "Manual Wingspan")
        If IsNumeric(sa) = True Then
            fclsMain.CampICP.ManualWingspan = CSng(sa)

        Else
            fclsMain.CampICP.ManualWingspan = 35
        End If

        sa = objIni.INIRead(fName, "ICP", "Bingo_Fuel")
        If IsNumeric(sa) = True Then
            fclsMain.CampICP.BingoFuel = CSng(sa)

        Else
            fclsMain.CampICP.BingoFuel = 1500
        End If

    End Sub

End Class
