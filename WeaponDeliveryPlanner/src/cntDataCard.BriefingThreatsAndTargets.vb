Imports System.IO
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build the mission description string for a given flight
    ''' </summary>
    ''' <param name="FltNr">Flight number in flight table</param>
    ''' <returns>Mission description string (without target info)</returns>
    ''' ------------------------------------------------------------------------
    Private Function MissionYourDescp(FltNr As Integer) As String
        Dim i As Integer, j As Integer
        Dim Descp As String
        Dim TgtStrName As String
        Dim Mission As Integer
        Dim VuId As DorveTo.F4Structs.VU_ID, TgtBuilding As Integer
        Dim Action As Integer

        'get flight mission number
        Mission = fclsMain.FlightTable(FltNr).mission
        'generate your mission string
        MissionYourDescp = ""
        ' Missions 0, 32, 35, 39 and 41, and any value outside 0 to 41, leave the result empty.
        Select Case Mission
            Case 0
            Case 1
                MissionYourDescp = "DCA"
            Case 2
                MissionYourDescp = "BARCAP"
            Case 3
                MissionYourDescp = "HAVCAP"
            Case 4
                MissionYourDescp = "TARCAP"
            Case 5
                MissionYourDescp = "RESCAP"
            Case 6
                MissionYourDescp = "AMBUSHCAP"
            Case 7
                MissionYourDescp = "Clear sweep area of hostile aircraft"
            Case 8
                MissionYourDescp = "Alert"
            Case 9
                MissionYourDescp = "Intercept"
            Case 10
                MissionYourDescp = "Protect package elements from enemy aircraft"
            Case 11
                ' The wording for mission 11 depends on the build number: above 13300 the destroy
                ' text is used, at 13300 or below it reads the same as mission 12.
                If fclsMain.Build > 13300 Then
                    MissionYourDescp = "Destroy enemy air defenses"
                Else
                    MissionYourDescp = "Protect package from enemy air defenses"
                End If
            Case 12
                MissionYourDescp = "Protect package from enemy air defenses"
            Case 13, 14, 15, 16, 17, 18
                'collect target information (all targets at the "best action" waypoint have to match)
                For i = 0 To fclsMain.FlightTable(FltNr).waypoints.Length - 1
                    Action = fclsMain.FlightTable(FltNr).waypoints(i).Action
                    If Action = 18 Or Action = 14 Or Action = 17 Then
                        VuId.num_ = fclsMain.FlightTable(FltNr).waypoints(i).TargetID.num_
                        VuId.creator_ = fclsMain.FlightTable(FltNr).waypoints(i).TargetID.creator_
                        TgtBuilding = fclsMain.FlightTable(FltNr).waypoints(i).TargetBuilding
                        Exit For
                    End If
                Next i
                TgtStrName = GetTgtBuilding(VuId, TgtBuilding)
                MissionYourDescp = "Destroy " & TgtStrName & " or other facilities as target site"
            Case 19
                MissionYourDescp = "FAC"
            Case 20
                MissionYourDescp = "On Call CAS"
            Case 21
                MissionYourDescp = "Pre-Planned CAS"
            Case 22
                MissionYourDescp = "CAS"
            Case 23
                MissionYourDescp = "SAD"
            Case 24
                MissionYourDescp = "Interdict"
            Case 25
                MissionYourDescp = "BAI"
            Case 26
                MissionYourDescp = "AWACS"
            Case 27
                MissionYourDescp = "JSTAR"
            Case 28
                MissionYourDescp = "Tanker"
            Case 29
                MissionYourDescp = "RECON"
            Case 30
                MissionYourDescp = "BDA"
            Case 31
                MissionYourDescp = "JAM"
            Case 32
            Case 33
                MissionYourDescp = "Airlift"
            Case 34
                MissionYourDescp = "SAR"
            Case 35
            Case 36
                MissionYourDescp = "TASMO"
            Case 37
                MissionYourDescp = "Patol"
            Case 38
                MissionYourDescp = "Recon Patol"
            Case 39
            Case 40
                MissionYourDescp = "Training"
            Case 41
        End Select

    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Find max number of characters to cut the supplied Situation line
    ''' </summary>
    ''' <param name="Line">String to cut</param>
    ''' <returns>Length of substring</returns>
    ''' ------------------------------------------------------------------------
    Private Function CutSituation(Line As String) As Integer
        Dim MaxStrLen As Integer
        Dim substr As String
        Dim NewLength As Integer

        MaxStrLen = 80
        substr = Line
        NewLength = Line.Length

        'cut situation lines that are too long
        If Line.Length > MaxStrLen Then
            ' Mid is 1-based, so this takes characters 1 to 80.
            substr = Mid(Line, 1, MaxStrLen)
            NewLength = substr.LastIndexOf(" ")
            ' With no space in the first 80 characters, the line is cut hard at 80.
            If substr.Length > 0 And NewLength = -1 Then NewLength = substr.Length
        End If

        Return NewLength
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build the string of known ground threats
    ''' </summary>
    ''' <param name="Team"></param>
    ''' <returns></returns>
    ''' ------------------------------------------------------------------------
    Private Function GndThreats(Team As Integer) As String
        Dim i As Integer, j As Integer, k As Integer, Idx As Integer, c As Integer
        Dim Entity As Integer, Domain As Integer, [Class] As Integer
        Dim VehName As String
        Dim Unique As Boolean
        Dim GndList As String = ""
        Dim Threats() As String = {}

        ' Without a battalion table, the list is empty.
        If IsNothing(fclsMain.BattalionTable) Then Return GndList

        'find all known enemy ground units of a battalion
        For i = 0 To fclsMain.BattalionTable.Length - 1
            If Not BatIsEnemy(i) Then
                ' Battalions with the 131072 bit of unit_flags set are left out.
                If (fclsMain.BattalionTable(i).unit_flags And 131072) <> 131072 Then
                    ' classTableEntries is indexed by entityType minus 100; for example,
                    ' entityType 350 reads entry 250.
                    Entity = fclsMain.BattalionTable(i).entityType - 100
                    Idx = fclsMain.classTableEntries(Entity).dataType
                    Domain = fclsMain.classTableEntries(Entity).vuClassData.classInfo_(3)
                    ' Only entries whose classInfo_(3) equals 1 are listed as ground threats.
                    If Domain = 1 Then
                        ' The vehicle name is looked up by class table index here, while the air
                        ' lists look it up by squadron index.
                        VehName = fclsMain.GetBatVehName(Entity)
                        Unique = True
                        'check if this vehicle name has been recognized before
                        For k = 0 To Threats.Length - 1
                            If Threats(k) = VehName Then Unique = False
                        Next k
                        If Unique Then
                            'else add it to the threat list
                            If Threats.Length = 0 Then
                                Array.Resize(Threats, 1)
                            Else
                                Array.Resize(Threats, Threats.Length + 1)
                            End If
                            Threats(Threats.Length - 1) = VehName
                        End If
                    End If
                End If
            End If
        Next i

        'sort the list of threat names
        Array.Sort(Threats)
        'merge the array to a string list
        GndList = ""
        ' Joins the names as "A, B, C" with no trailing separator; with no match the result is an
        ' empty string.
        For k = 0 To Threats.Length - 1
            If k = Threats.Length - 1 Then
                GndList &= Threats(k)
            Else
                GndList &= Threats(k) & ", "
            End If
        Next k
        Return GndList
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build the string of known air threats
    ''' </summary>
    ''' <param name="Team"></param>
    ''' <returns></returns>
    ''' ------------------------------------------------------------------------
    Private Function AirThreats(Team As Integer) As String
        Dim i As Integer, j As Integer, k As Integer, Idx As Integer
        Dim Entity As Integer, Domain As Integer, [Class] As Integer
        Dim VehName As String
        Dim Unique As Boolean
        Dim AirList As String = ""
        Dim Threats() As String = {}

        If IsNothing(fclsMain.SquadronTable) Then Return AirList

        'find all known enemy aircraft units
        For i = 0 To fclsMain.SquadronTable.Length - 1
            If Not SquadIsEnemy(i) Then
                ' Squadrons with the 131072 bit of unit_flags set are left out.
                If (fclsMain.SquadronTable(i).unit_flags And 131072) <> 131072 Then
                    ' The same offset of 100 maps entityType to a classTableEntries index.
                    Entity = fclsMain.SquadronTable(i).entityType - 100
                    Domain = fclsMain.classTableEntries(Entity).vuClassData.classInfo_(3)
                    VehName = fclsMain.GetSquadVehName(i)
                    ' A classInfo_(3) value of 8 selects the units for this list.
                    If Domain = 8 Then
                        Unique = True
                        'check if this vehicle name has been recognized before
                        For k = 0 To Threats.Length - 1
                            If Threats(k) = VehName Then Unique = False
                        Next k
                        If Unique Then
                            'add it to the threat list
                            If Threats.Length = 0 Then
                                Array.Resize(Threats, 1)
                            Else
                                Array.Resize(Threats, Threats.Length + 1)
                            End If
                            Threats(Threats.Length - 1) = VehName
                        End If
                    End If
                End If
            End If
        Next i

        'sort the list of threat names
        Array.Sort(Threats)
        'merge the array to a string list
        AirList = ""
        ' Joins the names with ", " and no trailing separator; with no match the result is an
        ' empty string.
        For k = 0 To Threats.Length - 1
            If k = Threats.Length - 1 Then
                AirList &= Threats(k)
            Else
                AirList &= Threats(k) & ", "
            End If
        Next k
        Return AirList
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build an string with known air fighter/bomber threat
    ''' </summary>
    ''' <param name="Team"></param>
    ''' <returns></returns>
    ''' ------------------------------------------------------------------------
    Private Function AirFighterBomberThreats(Team As Integer) As String
        Dim i As Integer, j As Integer, k As Integer, Idx As Integer
        Dim Entity As Integer, Domain As Integer, [Class] As Integer
        Dim VehName As String
        Dim Unique As Boolean
        Dim AirList As String = ""
        Dim Threats() As String = {}

        If IsNothing(fclsMain.SquadronTable) Then Return AirList

        'find all known enemy aircraft units
        For i = 0 To fclsMain.SquadronTable.Length - 1
            If Not SquadIsEnemy(i) Then
                If (fclsMain.SquadronTable(i).unit_flags And 131072) <> 131072 Then
                    Entity = fclsMain.SquadronTable(i).entityType - 100
                    Domain = fclsMain.classTableEntries(Entity).vuClassData.classInfo_(3)
                    VehName = fclsMain.GetSquadVehName(i)
                    'select only fighter/bomber aircraft types
                    If Domain = 9 Then
                        Unique = True
                        'check if this vehicle name has been recognized before
                        For k = 0 To Threats.Length - 1
                            If Threats(k) = VehName Then Unique = False
                        Next k
                        If Unique Then
                            'add it to the threat list
                            If Threats.Length = 0 Then
                                Array.Resize(Threats, 1)
                            Else
                                Array.Resize(Threats, Threats.Length + 1)
                            End If
                            Threats(Threats.Length - 1) = VehName
                        End If
                    End If
                End If
            End If
        Next i

        'sort the list of threat names
        Array.Sort(Threats)
        'merge the array to a string list
        AirList = ""
        For k = 0 To Threats.Length - 1
            If k = Threats.Length - 1 Then
                AirList &= Threats(k)
            Else
                AirList &= Threats(k) & ", "
            End If
        Next k
        Return AirList
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build a string with known airborne bomber threat
    ''' </summary>
    ''' <param name="Team"></param>
    ''' <returns></returns>
    ''' ------------------------------------------------------------------------
    Private Function AirBomberThreats(Team As Integer) As String
        Dim i As Integer, j As Integer, k As Integer, Idx As Integer
        Dim Entity As Integer, Domain As Integer, [Class] As Integer
        Dim VehName As String
        Dim Unique As Boolean
        Dim AirList As String = ""
        Dim Threats() As String = {}

        If IsNothing(fclsMain.SquadronTable) Then Return AirList

        'find all known enemy aircraft units
        For i = 0 To fclsMain.SquadronTable.Length - 1
            If Not SquadIsEnemy(i) Then
                If (fclsMain.SquadronTable(i).unit_flags And 131072) <> 131072 Then
                    Entity = fclsMain.SquadronTable(i).entityType - 100
                    ' The same classInfo_(3) slot that the other air lists call Domain is tested
                    ' here against 3 or 6.
                    [Class] = fclsMain.classTableEntries(Entity).vuClassData.classInfo_(3)
                    VehName = fclsMain.GetSquadVehName(i)
                    'select only bomber aircraft types
                    If [Class] = 3 Or [Class] = 6 Then
                        Unique = True
                        'check if this vehicle name has been recognized before
                        For k = 0 To Threats.Length - 1
                            If Threats(k) = VehName Then Unique = False
                        Next k
                        If Unique Then
                            'add it to the threat list
                            If Threats.Length = 0 Then
                                Array.Resize(Threats, 1)
                            Else
                                Array.Resize(Threats, Threats.Length + 1)
                            End If
                            Threats(Threats.Length - 1) = VehName
                        End If
                    End If
                End If
            End If
        Next i

        'sort the list of threat names
        Array.Sort(Threats)
        'merge the array to a string list
        AirList = ""
        For k = 0 To Threats.Length - 1
            If k = Threats.Length - 1 Then
                AirList &= Threats(k)
            Else
                AirList &= Threats(k) & ", "
            End If
        Next k
        Return AirList
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build a string with known air support threat
    ''' </summary>
    ''' <param name="Team"></param>
    ''' <returns></returns>
    ''' ------------------------------------------------------------------------
    Private Function AirSupportThreats(Team As Integer) As String
        Dim i As Integer, j As Integer, k As Integer, Idx As Integer
        Dim Entity As Integer, Domain As Integer, [Class] As Integer
        Dim VehName As String
        Dim Unique As Boolean
        Dim AirList As String = ""
        Dim Threats() As String = {}

        If IsNothing(fclsMain.SquadronTable) Then Return AirList

        'find all known enemy aircraft units
        For i = 0 To fclsMain.SquadronTable.Length - 1
            If Not SquadIsEnemy(i) Then
                If (fclsMain.SquadronTable(i).unit_flags And 131072) <> 131072 Then
                    Entity = fclsMain.SquadronTable(i).entityType - 100
                    [Class] = fclsMain.classTableEntries(Entity).vuClassData.classInfo_(3)
                    VehName = fclsMain.GetSquadVehName(i)
                    'select only support aircraft types
                    If [Class] = 5 Or [Class] = 7 Or _
                        [Class] = 10 Or [Class] = 11 Or [Class] = 13 Or [Class] = 13 Then
                        Unique = True
                        'check if this vehicle name has been recognized before
                        For k = 0 To Threats.Length - 1
                            If Threats(k) = VehName Then Unique = False
                        Next k
                        If Unique Then
                            'add it to the threat list
                            If Threats.Length = 0 Then
                                Array.Resize(Threats, 1)
                            Else
                                Array.Resize(Threats, Threats.Length + 1)
                            End If
                            Threats(Threats.Length - 1) = VehName
                        End If
                    End If
                End If
            End If
        Next i

        'sort the list of threat names
        Array.Sort(Threats)
        'merge the array to a string list
        AirList = ""
        For k = 0 To Threats.Length - 1
            If k = Threats.Length - 1 Then
                AirList &= Threats(k)
            Else
                AirList &= Threats(k) & ", "
            End If
        Next k
        Return AirList
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Build a string with known air helicopter threat
    ''' </summary>
    ''' <param name="Team"></param>
    ''' <returns></returns>
    ''' ------------------------------------------------------------------------
    Private Function AirHeloThreats(Team As Integer) As String
        Dim i As Integer, j As Integer, k As Integer, Idx As Integer
        Dim Entity As Integer, Domain As Integer, [Class] As Integer
        Dim VehName As String
        Dim Unique As Boolean
        Dim AirList As String = ""
        Dim Threats() As String = {}

        If IsNothing(fclsMain.SquadronTable) Then Return AirList

        'find all known enemy aircraft units
        For i = 0 To fclsMain.SquadronTable.Length - 1
            If Not SquadIsEnemy(i) Then
                If (fclsMain.SquadronTable(i).unit_flags And 131072) <> 131072 Then
                    Entity = fclsMain.SquadronTable(i).entityType - 100
                    [Class] = fclsMain.classTableEntries(Entity).vuClassData.classInfo_(3)
                    VehName = fclsMain.GetSquadVehName(i)
                    'select only helicopter aircraft types
                    If [Class] = 4 Or [Class] = 12 Or [Class] = 14 Then
                        Unique = True
                        'check if this vehicle name has been recognized before
                        For k = 0 To Threats.Length - 1
                            If Threats(k) = VehName Then Unique = False
                        Next k
                        If Unique Then
                            'add it to the threat list
                            If Threats.Length = 0 Then
                                Array.Resize(Threats, 1)
                            Else
                                Array.Resize(Threats, Threats.Length + 1)
                            End If
                            Threats(Threats.Length - 1) = VehName
                        End If
                    End If
                End If
            End If
        Next i

        'sort the list of threat names
        Array.Sort(Threats)
        'merge the array to a string list
        AirList = ""
        For k = 0 To Threats.Length - 1
            If k = Threats.Length - 1 Then
                AirList &= Threats(k)
            Else
                AirList &= Threats(k) & ", "
            End If
        Next k
        Return AirList
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Check the stance of the selected flight's team towards a ground battalion
    ''' </summary>
    ''' <param name="Battalion">Battalion index</param>
    ''' <returns>False on battalions at war or hostile, true else</returns>
    ''' ------------------------------------------------------------------------
    Private Function BatIsEnemy(Battalion As Integer) As Boolean
        Dim n As Integer
        Dim Ally As Byte
        Dim Enemy As Byte
        Dim Stance As Byte
        Dim [Class] As Integer
        Dim [Type] As Integer
        Dim isValid As Boolean = False

        'no flight selected, return
        If fclsMain.SelFlightNr = -1 Then
            Return (False)
        End If

        'get the allied battalion index owner
        Ally = fclsMain.FlightTable(fclsMain.SelFlightNr).owner

        'check if the enemy force index
        n = fclsMain.BattalionTable.Length
        If n > 0 Then
            Enemy = fclsMain.BattalionTable(Battalion).owner
        End If

        'is there any enemy stance, which makes this group a valid elment?
        Stance = CByte(fclsMain.TeamTable(Ally).stance(Enemy))

        'is this unit classified as enemy or loitering unknown/single unknown?
        If Stance = 4 Or Stance = 5 Then
            isValid = False
        Else
            isValid = True
        End If

        Return (isValid)
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Check the stance of the selected flight's team towards a squadron
    ''' </summary>
    ''' <param name="Squadron">Index to the squadron in the squadron table</param>
    ''' <returns>False if squadron is at war or hostile, true else</returns>
    ''' ------------------------------------------------------------------------
    Private Function SquadIsEnemy(Squadron As Integer) As Boolean
        Dim Ally As Byte
        Dim Enemy As Byte
        Dim Stance As Byte
        Dim [Class] As Integer
        Dim [Type] As Integer
        Dim isValid As Boolean = False

        'no flight selected, return
        If fclsMain.SelFlightNr = -1 Then
            Return (False)
        End If

        'get the allied battalion index owner
        Ally = fclsMain.FlightTable(fclsMain.SelFlightNr).owner

        'check if the enemy force index
        Enemy = fclsMain.SquadronTable(Squadron).owner

        'is there any enemy stance, which makes this group a valid elment?
        Stance = CByte(fclsMain.TeamTable(Ally).stance(Enemy))

        'is this unit classified as enemy or loitering unknown/single unknown?
        If Stance = 4 Or Stance = 5 Then
            isValid = False
        Else
            isValid = True
        End If

        Return (isValid)
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' get take off time format string for a given unit waypoint entry
    ''' </summary>
    ''' <param name="FltNr">Flight number in flight table</param>
    ''' <returns>Time  string</returns>
    ''' ------------------------------------------------------------------------
    Private Function TakeoffTime(FltNr As Integer) As String
        Dim wpTime As UInteger
        Dim Result As String = ""

        'Determine Takeoff Time (1st wp departure time) (Here wpTime is the Depart-Time of the current WP)
        wpTime = fclsMain.FlightTable(FltNr).waypoints(0).Depart
        Result = L.GetTime(wpTime)
        TakeoffTime = Result
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' get Time on Target string format for a given unit waypoint entry
    ''' </summary>
    ''' <param name="FltNr">Flight number in flight table</param>
    ''' <returns>Time string</returns>
    ''' ------------------------------------------------------------------------
    Private Function TimeOnTarget(FltNr As Integer) As String
        Dim wpTime As UInteger
        Dim Result As String = ""

        'Determine the flight's time on target
        wpTime = fclsMain.FlightTable(FltNr).time_on_target
        Result = L.GetTime(wpTime)
        TimeOnTarget = Result
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Save the current briefing as JPG, BMP or PNG file. 
    ''' </summary>
    ''' <param name="fName">File name to save</param>
    ''' <returns>True on success, false on fail</returns>
    ''' ------------------------------------------------------------------------
    Private Function SaveBriefing(fName As String) As Boolean
        Dim sbmp As System.Drawing.Bitmap
        Dim ext As String

        ext = System.IO.Path.GetExtension(fName)
        ' The bitmap is rendered before the extension check, so it is built and disposed even when
        ' no format matches.
        sbmp = CreateJpgBriefing()
        Try

        ' Only .jpg, .bmp and .png are matched; any other extension, including .jpeg, saves
        ' nothing and returns False.
        If ext = ".jpg" Then
            SaveImage(sbmp, fName, System.Drawing.Imaging.ImageFormat.Jpeg)
            SaveBriefing = True
        ElseIf ext = ".bmp" Then
            SaveImage(sbmp, fName, System.Drawing.Imaging.ImageFormat.Bmp)
            SaveBriefing = True
        ElseIf ext = ".png" Then
            SaveImage(sbmp, fName, System.Drawing.Imaging.ImageFormat.Png)
            SaveBriefing = True
        End If
        Finally
        ' Disposed after the save, so the caller never receives the rendered bitmap.
        sbmp.Dispose()
        End Try
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Save the weather map as BMP, PNG or JPG file
    ''' </summary>
    ''' <param name="fName">Filename or path/file to save</param>
    ''' <returns>True on success, false else</returns>
    ''' ------------------------------------------------------------------------
    Private Function SaveWx(fName As String) As Boolean
        Dim ext As String
        Dim bgImage As Bitmap

        'save wx map on request
        bgImage = New Bitmap(pnlWx.BackgroundImage)
        Try
        ext = System.IO.Path.GetExtension(fName)
        ' Only .jpg, .bmp and .png are matched; any other extension saves nothing and returns
        ' False.
        If ext = ".jpg" Then
            SaveImage(bgImage, fName, System.Drawing.Imaging.ImageFormat.Jpeg)
            SaveWx = True
        ElseIf ext = ".bmp" Then
            SaveImage(bgImage, fName, System.Drawing.Imaging.ImageFormat.Bmp)
            SaveWx = True
        ElseIf ext = ".png" Then
            SaveImage(bgImage, fName, System.Drawing.Imaging.ImageFormat.Png)
            SaveWx = True
        End If
        Finally
        bgImage.Dispose()
        End Try
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Get vu-id of intended target object
    ''' </summary>
    ''' <param name="FltNr">Flight number in the flight table</param>
    ''' <returns>Id code of the target</returns>
    ''' ------------------------------------------------------------------------
    Private Function GetTgtId(FltNr As Integer) As DorveTo.F4Structs.VU_ID
        Dim i As Integer
        Dim Action As Integer
        Dim TgtId As DorveTo.F4Structs.VU_ID

        For i = 0 To fclsMain.FlightTable(FltNr).waypoints.Length - 1
            'check for action and get target id, if known
            Action = fclsMain.FlightTable(FltNr).waypoints(i).Action
            ' The first waypoint with action 9 or higher supplies the target; if none does, the
            ' returned VU_ID keeps its default field values.
            If Action >= 9 Then
                TgtId.num_ = fclsMain.FlightTable(FltNr).waypoints(i).TargetID.num_
                TgtId.creator_ = fclsMain.FlightTable(FltNr).waypoints(i).TargetID.creator_
                Exit For
            End If
        Next i
        Return (TgtId)
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Get target name of given vu-id
    ''' </summary>
    ''' <param name="Tgt">vu-id code</param>
    ''' <returns>Target description as string</returns>
    ''' ------------------------------------------------------------------------
    Public Function GetTgtName(Tgt As DorveTo.F4Structs.VU_ID) As String
        ' An id with num_ 0 returns an empty name without calling GetObjTName.
        If Tgt.num_ = 0 Then
            Return ("")
        Else
            Return fclsMain.GetObjTName(Tgt)
        End If
    End Function

    ''' ------------------------------------------------------------------------
    ''' <summary>
    ''' Get target building for a given vu-id
    ''' </summary>
    ''' <param name="Tgt">vu-id code</param>
    ''' <param name="TargetBuilding">Building index</param>
    ''' <returns>Target building description as string</returns>
    ''' ------------------------------------------------------------------------
    Private Function GetTgtBuilding(Tgt As DorveTo.F4Structs.VU_ID, TargetBuilding As Integer) As String
        Dim ObjIdx As Integer
        Dim ObjType As Integer
        Dim FtrIdx As Integer
        Dim FtrType As Integer
        Dim FtrData As Integer
        Dim TgtStrName As String = ""

        ObjIdx = fclsMain.GetObjCt(Tgt)
        ' A negative index means no class table entry was found, and an empty name is returned.
        If ObjIdx <= -1 Then Return TgtStrName
        ObjType = fclsMain.classTableEntries(ObjIdx).dataType
        ' A dataType of -1 means the entry has no object data, so no building name can be read.
        If ObjType <> -1 Then
            ' Example: FirstFeature 120 and TargetBuilding 3 select feature entry 123; that
            ' entry's Index is a class table index whose dataType points into FeatureDataEntries.
            FtrIdx = fclsMain.ObjectDataEntries(ObjType).FirstFeature + TargetBuilding
            FtrType = fclsMain.FeatureEntryDataTable(FtrIdx).Index
            FtrData = fclsMain.classTableEntries(FtrType).dataType
            ' Name is a character array and is turned into a string before FixName.
            TgtStrName = L.FixName(New String(fclsMain.FeatureDataEntries(FtrData).Name))
        End If
        Return (TgtStrName)
    End Function
End Class
