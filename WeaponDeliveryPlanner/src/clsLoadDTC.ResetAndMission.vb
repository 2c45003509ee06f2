' Resets the campaign state held on fclsMain to fixed defaults and loads a mission file into that
' state. Reset_Callsign overwrites the steerpoint and package tables, countermeasure programs, MFD
' page sets, radio presets, comm settings, nav offsets, HUD, ICP and bomb profiles with built-in
' values. CheckHUDcolor passes a HUD colour through only when it is in a fixed list of accepted
' values; any other value becomes the same green default that the reset writes. LoadMission runs
' only when its Version flag is set. It can reread the package file from the mission's folder,
' then calls the GetMission loaders in a fixed order, and each loader reads the same file.
' GetMissionTitle copies the title key from the MISSION section into fclsMain.MissionTitle.
Partial Public Class clsLoadDTC

    ' --------------------------------------------------------------------------------------------
    ' RESET CALLSIGN
    ' --------------------------------------------------------------------------------------------
    Private Sub Reset_Callsign()

        ' LAUNCH THE CALLSIGN RESET
        ' -----------------------------------------------------------------------------
        Dim ctUnit As Integer

        ' STPT CLEARENCE
        ' -----------------------------------------------------------------------------
        For ctUnit = 1 To 23
            ' Steerpoint slots 1 to 23 are cleared. This loop never touches index 0, so anything
            ' stored there survives the reset.
            fclsMain.tblCampSTPT(ctUnit).FalconX = 0
            fclsMain.tblCampSTPT(ctUnit).FalconY = 0
            fclsMain.tblCampSTPT(ctUnit).FalconZ = 0
            ' Action is cleared to -1, while the three coordinates are cleared to 0.
            fclsMain.tblCampSTPT(ctUnit).Action = -1
        Next

        ' PPT CLEARENCE
        ' -----------------------------------------------------------------------------
        For ctUnit = 0 To 13
            ' Package point slots 0 to 13 are cleared. Unlike the steerpoint loop, this range
            ' starts at index 0, and Code becomes an empty string rather than being left as it
            ' was.
            fclsMain.tblCampPPT(ctUnit).FalconX = 0
            fclsMain.tblCampPPT(ctUnit).FalconY = 0
            fclsMain.tblCampPPT(ctUnit).FalconZ = 0
            fclsMain.tblCampPPT(ctUnit).FalconRNG = 0
            fclsMain.tblCampPPT(ctUnit).Code = ""
        Next

        ' EWS CLEARENCE
        ' -----------------------------------------------------------------------------
        ctUnit = 0
        ctUnit = 0
        ctUnit = 0
        ' The countermeasure flags and both bingo counts are zeroed first, then the programs in
        ' the loop below.
        fclsMain.CampEWS.Reqjam = False
        fclsMain.CampEWS.Reqctr = False
        fclsMain.CampEWS.Bingo = False
        fclsMain.CampEWS.Fdbk = False
        fclsMain.CampEWS.FlareBingo = 0
        fclsMain.CampEWS.ChaffBingo = 0
        ' All eight chaff and flare fields of programs 0 to 5 are set to zero, so no program keeps
        ' values from an earlier mission.
        For Pct As Integer = 0 To 5
            fclsMain.CampEWS.Program(Pct).ChaffBQ = 0
            fclsMain.CampEWS.Program(Pct).ChaffBI = 0
            fclsMain.CampEWS.Program(Pct).ChaffSQ = 0
            fclsMain.CampEWS.Program(Pct).ChaffSI = 0
            fclsMain.CampEWS.Program(Pct).FlareBQ = 0
            fclsMain.CampEWS.Program(Pct).FlareBI = 0
            fclsMain.CampEWS.Program(Pct).FlareSQ = 0
            fclsMain.CampEWS.Program(Pct).FlareSI = 0
        Next
        ' The mode and number selections go back to 0 after the program contents are cleared.
        fclsMain.CampEWS.ModeSelection = 0
        fclsMain.CampEWS.NumberSelection = 0

        ' MFD CLEARENCE
        ' -----------------------------------------------------------------------------

        Array.Resize(fclsMain.CampMFD.A_A, 4)
        ' Each of the five page arrays is resized to length 4, so indices 0 to 3 used by the loop
        ' below exist. Array.Resize keeps existing elements up to that length and creates a new
        ' array when the field is Nothing. Without it, a shorter or missing array would throw in
        ' the loop.
        Array.Resize(fclsMain.CampMFD.A_G, 4)
        Array.Resize(fclsMain.CampMFD.NAV, 4)
        Array.Resize(fclsMain.CampMFD.MSL, 4)
        Array.Resize(fclsMain.CampMFD.DGF, 4)

        ' Every one of the four entries in all five page sets gets Left, Center, Right and Csel
        ' set to 0.
        For tMode As Integer = 0 To 3
            fclsMain.CampMFD.A_G(tMode).Left = 0
            fclsMain.CampMFD.A_G(tMode).Center = 0
            fclsMain.CampMFD.A_G(tMode).Right = 0
            fclsMain.CampMFD.A_G(tMode).Csel = 0
            fclsMain.CampMFD.A_A(tMode).Left = 0
            fclsMain.CampMFD.A_A(tMode).Center = 0
            fclsMain.CampMFD.A_A(tMode).Right = 0
            fclsMain.CampMFD.A_A(tMode).Csel = 0
            fclsMain.CampMFD.NAV(tMode).Left = 0
            fclsMain.CampMFD.NAV(tMode).Center = 0
            fclsMain.CampMFD.NAV(tMode).Right = 0
            fclsMain.CampMFD.NAV(tMode).Csel = 0
            fclsMain.CampMFD.MSL(tMode).Left = 0
            fclsMain.CampMFD.MSL(tMode).Center = 0
            fclsMain.CampMFD.MSL(tMode).Right = 0
            fclsMain.CampMFD.MSL(tMode).Csel = 0
            fclsMain.CampMFD.DGF(tMode).Left = 0
            fclsMain.CampMFD.DGF(tMode).Center = 0
            fclsMain.CampMFD.DGF(tMode).Right = 0
            fclsMain.CampMFD.DGF(tMode).Csel = 0
        Next

        ' The bullseye-on-MFD flag lives on CampBullsEye but is turned off as part of the MFD
        ' reset.
        fclsMain.CampBullsEye.BullseyeInfoOnMFD = False

        ' RADIO CLEARENCE
        ' -----------------------------------------------------------------------------
        fclsMain.CampRadio.UHF(1) = 297500 : fclsMain.CampRadio.UHF(2) = 381300 : fclsMain.CampRadio.UHF(3) = 275800 : fclsMain.CampRadio.UHF(4) = 294700 : fclsMain.CampRadio.UHF(5) = 279600
        ' UHF and VHF presets 1 to 20 receive fixed whole-number defaults. Index 0 of either array
        ' is not written here.
        fclsMain.CampRadio.UHF(6) = 349000 : fclsMain.CampRadio.UHF(7) = 377100 : fclsMain.CampRadio.UHF(8) = 292200 : fclsMain.CampRadio.UHF(9) = 264600 : fclsMain.CampRadio.UHF(10) = 286400
        fclsMain.CampRadio.UHF(11) = 354400 : fclsMain.CampRadio.UHF(12) = 269100 : fclsMain.CampRadio.UHF(13) = 307300 : fclsMain.CampRadio.UHF(14) = 377200 : fclsMain.CampRadio.UHF(15) = 354000
        fclsMain.CampRadio.UHF(16) = 318100 : fclsMain.CampRadio.UHF(17) = 359300 : fclsMain.CampRadio.UHF(18) = 324500 : fclsMain.CampRadio.UHF(19) = 339100 : fclsMain.CampRadio.UHF(20) = 280500

        fclsMain.CampRadio.VHF(1) = 138050 : fclsMain.CampRadio.VHF(2) = 138100 : fclsMain.CampRadio.VHF(3) = 138200 : fclsMain.CampRadio.VHF(4) = 126200 : fclsMain.CampRadio.VHF(5) = 134250
        fclsMain.CampRadio.VHF(6) = 133150 : fclsMain.CampRadio.VHF(7) = 132350 : fclsMain.CampRadio.VHF(8) = 126150 : fclsMain.CampRadio.VHF(9) = 132875 : fclsMain.CampRadio.VHF(10) = 132325
        fclsMain.CampRadio.VHF(11) = 132575 : fclsMain.CampRadio.VHF(12) = 121200 : fclsMain.CampRadio.VHF(13) = 119500 : fclsMain.CampRadio.VHF(14) = 120100 : fclsMain.CampRadio.VHF(15) = 134100
        fclsMain.CampRadio.VHF(16) = 126800 : fclsMain.CampRadio.VHF(17) = 120000 : fclsMain.CampRadio.VHF(18) = 141800 : fclsMain.CampRadio.VHF(19) = 123700 : fclsMain.CampRadio.VHF(20) = 121700

        'Falcon 4 Format Extras
        fclsMain.CampRadio.UHFcomment(1) = "UHF Preset 1" : fclsMain.CampRadio.UHFcomment(2) = "UHF Preset 2" : fclsMain.CampRadio.UHFcomment(3) = "UHF Preset 3" : fclsMain.CampRadio.UHFcomment(4) = "UHF Preset 4" : fclsMain.CampRadio.UHFcomment(5) = "UHF Preset 5"
        ' Each of presets 1 to 20 on both bands also gets a default label string, stored alongside
        ' its value in the matching comment array.
        fclsMain.CampRadio.UHFcomment(6) = "UHF Preset 6" : fclsMain.CampRadio.UHFcomment(7) = "UHF Preset 7" : fclsMain.CampRadio.UHFcomment(8) = "UHF Preset 8" : fclsMain.CampRadio.UHFcomment(9) = "UHF Preset 9" : fclsMain.CampRadio.UHFcomment(10) = "UHF Preset 10"
        fclsMain.CampRadio.UHFcomment(11) = "UHF Preset 11" : fclsMain.CampRadio.UHFcomment(12) = "UHF Preset 12" : fclsMain.CampRadio.UHFcomment(13) = "UHF Preset UI" : fclsMain.CampRadio.UHFcomment(14) = "UHF Preset 14" : fclsMain.CampRadio.UHFcomment(15) = "UHF Preset 15"
        fclsMain.CampRadio.UHFcomment(16) = "UHF Preset 16" : fclsMain.CampRadio.UHFcomment(17) = "UHF Preset 17" : fclsMain.CampRadio.UHFcomment(18) = "UHF Preset 18" : fclsMain.CampRadio.UHFcomment(19) = "UHF Preset 19" : fclsMain.CampRadio.UHFcomment(20) = "UHF Preset 20"
        fclsMain.CampRadio.VHFcomment(1) = "VHF Preset 1" : fclsMain.CampRadio.VHFcomment(2) = "VHF Preset 2" : fclsMain.CampRadio.VHFcomment(3) = "VHF Preset 3" : fclsMain.CampRadio.VHFcomment(4) = "VHF Preset 4" : fclsMain.CampRadio.VHFcomment(5) = "VHF Preset 5"
        fclsMain.CampRadio.VHFcomment(6) = "VHF Preset 6" : fclsMain.CampRadio.VHFcomment(7) = "VHF Preset 7" : fclsMain.CampRadio.VHFcomment(8) = "VHF Preset 8" : fclsMain.CampRadio.VHFcomment(9) = "VHF Preset 9" : fclsMain.CampRadio.VHFcomment(10) = "VHF Preset 10"
        fclsMain.CampRadio.VHFcomment(11) = "VHF Preset 11" : fclsMain.CampRadio.VHFcomment(12) = "VHF Preset 12" : fclsMain.CampRadio.VHFcomment(13) = "VHF Preset 13" : fclsMain.CampRadio.VHFcomment(14) = "VHF Preset 14" : fclsMain.CampRadio.VHFcomment(15) = "VHF Preset 15"
        fclsMain.CampRadio.VHFcomment(16) = "VHF Preset 16" : fclsMain.CampRadio.VHFcomment(17) = "VHF Preset 17" : fclsMain.CampRadio.VHFcomment(18) = "VHF Preset 18" : fclsMain.CampRadio.VHFcomment(19) = "VHF Preset 19" : fclsMain.CampRadio.VHFcomment(20) = "VHF Preset 20"

        ' The two comm selections are reset to fixed values, and their comments are emptied rather
        ' than kept from a previous mission.
        fclsMain.CampComm.Comm1 = 6
        fclsMain.CampComm.Comm2 = 1
        fclsMain.CampComm.Comm1_Comment = ""
        fclsMain.CampComm.Comm2_Comment = ""
        fclsMain.CampComm.TACANChannel = 94
        fclsMain.CampComm.TACANBand = 0
        fclsMain.CampComm.TACANDomain = 0

        fclsMain.CampComm.ILSFrequency = 10900
        fclsMain.CampComm.ILSCRS = 0

        ' NAV OFFSETS
        ' -----------------------------------------------------------------------------

        fclsMain.CampNavOffsets.Modesel = 0

        ' The VIP and VRP records and their PUP variants are zeroed entirely, including the Stpt
        ' reference.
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

        ' Unlike the VIP and VRP records, the OA records keep a nonzero steerpoint reference:
        ' OA1_1 and OA2_1 point at 3, and OA1_2 and OA2_2 point at 4. Bearing, range and elevation
        ' are all 0.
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

        ' HUD SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = GREEN --------------------------------------
        fclsMain.CampHud.Color = -16711936
        ' The colour written just above is also CheckHUDcolor's fallback, so a freshly reset HUD
        ' colour always passes that check unchanged.
        fclsMain.CampHud.Scales = 1
        fclsMain.CampHud.Brightness = 1
        fclsMain.CampHud.FPM = 0
        fclsMain.CampHud.DED = 0
        fclsMain.CampHud.Velocity = 0
        fclsMain.CampHud.Alt = 1
        fclsMain.CampHud.SymWheelPos = 1000


        ' ICP SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = N/A  ---------------------------------------
        fclsMain.CampICP.MasterMode = 1
        fclsMain.CampICP.AlowAGL = 300
        fclsMain.CampICP.AlowMSL = 10000
        fclsMain.CampICP.AlowTFAdv = 400
        fclsMain.CampICP.ManualWingspan = 35
        fclsMain.CampICP.BingoFuel = 1500

        ' OTW SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = 0  ------------------------------------------
        fclsMain.CampOTW.Mode = 0

        ' VIEW SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = 0  ------------------------------------------
        fclsMain.CampView.WideView = 0

        ' WEAPON SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = OFF  ----------------------------------------
        fclsMain.CampWeapons.MasterArm = 0

        ' LASER SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = 8  ------------------------------------------
        fclsMain.CampLaser.LaserST = 8

        ' AIM SETTINGS
        ' -----------------------------------------------------------------------------
        ' DEFAULT = 0  ------------------------------------------
        fclsMain.CampAIM.SpotScan = 0
        fclsMain.CampAIM.TD_BP = 0
        fclsMain.CampAIM.TargetSize = 0

        ' AGM SETTINGS
        ' -----------------------------------------------------------------------------
        fclsMain.CampAGM.Mav_AutoPwr = 0
        ' Auto power starts at 0, while its direction and steerpoint fields start at 1.
        fclsMain.CampAGM.Mav_AutoPwrDir = 1
        fclsMain.CampAGM.Mav_AutoPwrWpt = 1

        ' 1. AGB SETTINGS
        ' -----------------------------------------------------------------------------
        fclsMain.CampAGB.Profile1.Submode = 8
        ' Profile 1 and profile 2 receive identical values except Submode, which is 8 here.
        fclsMain.CampAGB.Profile1.Fuze = 1
        fclsMain.CampAGB.Profile1.SGL_PAIR = 0
        fclsMain.CampAGB.Profile1.Release_Spacing = 175
        fclsMain.CampAGB.Profile1.Release_Pulse = 0
        fclsMain.CampAGB.Profile1.Release_Angle = 45
        fclsMain.CampAGB.Profile1.C1_AD1 = 400
        fclsMain.CampAGB.Profile1.C1_AD2 = 600
        fclsMain.CampAGB.Profile1.C2_AD = 150
        fclsMain.CampAGB.Profile1.C2_BA = 500


        ' 2. AGB SETTINGS
        ' -----------------------------------------------------------------------------
        fclsMain.CampAGB.Profile2.Submode = 7
        ' Only Submode differs from profile 1: it is 7 here, and every other field repeats profile
        ' 1's values.
        fclsMain.CampAGB.Profile2.Fuze = 1
        fclsMain.CampAGB.Profile2.SGL_PAIR = 0
        fclsMain.CampAGB.Profile2.Release_Spacing = 175
        fclsMain.CampAGB.Profile2.Release_Pulse = 0
        fclsMain.CampAGB.Profile2.Release_Angle = 45
        fclsMain.CampAGB.Profile2.C1_AD1 = 400
        fclsMain.CampAGB.Profile2.C1_AD2 = 600
        fclsMain.CampAGB.Profile2.C2_AD = 150
        fclsMain.CampAGB.Profile2.C2_BA = 500

    End Sub


    ' --------------------------------------------------------------------------------------------
    ' CHECK HUD COLOR
    ' --------------------------------------------------------------------------------------------
    Private Function CheckHUDcolor(Col As Integer) As Integer

        'Chk color is supported Col 
        If (Col = -16711936 Or Col = -16744704 Or Col = -16711681 Or Col = -16744577 Or Col = -2 Or Col = -8421505 Or Col = -16776961 Or Col = -16777089 Or Col = -65536 Or Col = -8454144 Or Col = -256 Or Col = -8421632 Or Col = -65281 Or Col = -8454017 Or Col = -14540254) Then
            ' Col is returned unchanged only when it equals one of the fifteen listed values. Or
            ' evaluates every comparison, which changes nothing because none of them has side
            ' effects.
            Return Col
        Else
            ' Any other value falls back to the reset default. For example, Col = 123 returns
            ' -16711936, while Col = -256 is in the list and comes back as -256.
            Return -16711936
        End If

    End Function

    ' LOADMISSION FUNTION()
    ' --------------------------------------------------------------------------------------------
    ' CALLS TO @ ReadPPT(),GetMission* @ clsLoadDTC
    ' --------------------------------------------------------------------------------------------
    Public Function LoadMission(fName As String, LoadPpt As Boolean, Version As Boolean) As Boolean

        ' When Version is False, nothing is read and the shared state stays as it was; the caller
        ' only sees False.
        If (Not Version) Then
            Return False
        End If

        Dim vPath As String

        ' LOAD PAKAGE BOX
        ' --------------------------------------------------------------------------------------------
        If LoadPpt Then
            ' The mission's folder is lowercased so the check below ignores case. For fName
            ' D:\Mis\a.ini, vPath is d:\mis, and a PptPath of D:\Mis also lowercases to d:\mis, so
            ' ppt.ini is not reread.
            vPath = LCase(System.IO.Path.GetDirectoryName(fName))
            ' ppt.ini from the mission's folder is read only when that folder differs from
            ' PptPath, so loading several missions from one folder skips the reread.
            If vPath <> LCase(fclsMain.PptPath) Then fclsMain.ReadPPT(vPath + "\ppt.ini", False)
        End If

        ' LOAD TITLE, STPT and PACKAGE
        ' --------------------------------------------------------------------------------------------
        GetMissionTitle(fName)
        ' Every loader gets the same file name and opens it on its own. They run in this fixed
        ' order after the title.
        GetMissionSTPT(fName)
        GetMissionPPT(fName)

        ' LOAD LINE, TARGETS, WEAPONS
        ' --------------------------------------------------------------------------------------------
        GetMissionLine(fName)
        GetMissionWpnTarget(fName)

        ' LOAD OPENNING SCREEN MFD INFO 
        ' --------------------------------------------------------------------------------------------
        GetMissionOpen(fName)

        GetMissionHarpoon(fName)

        ' True is returned once every loader has been called. The loaders are Subs, so no status
        ' from them reaches the caller.
        Return True

    End Function

    'MISSION TITLE LOADER
    '-----------------------------------------------------------------------------------------------
    'CALLED BY: - LoadMission()
    Public Sub GetMissionTitle(fName As String)

        ' A new INI reader is created on each call, and only when the file exists. A missing file
        ' leaves MissionTitle holding whatever value it had before.
        Dim clsINI As clsIni

        ' GET TITLE
        ' --------------------------------------------------------------------------------------------

        If System.IO.File.Exists(fName) Then

            ' INI Object
            clsINI = New clsIni

            ' GET TITLE
            fclsMain.MissionTitle = clsINI.INIRead(fName, "MISSION", "title")

        End If

    End Sub

End Class
