' Loads the theater's campaign objectives from a packed data file and holds the main form's
' toolbar, menu, map, DTC, checkbox and list handlers. GetObj reads the whole file and walks its
' directory of named entries. Each .OBJ entry is copied into a buffer for ReadObjFile, which fills
' ObjectiveTable through the shared ObjNr counter and is retried with sub-versions 0 to 4. The
' string helpers split a line at a space, comma or slash. Handlers that edit DTC data clear the
' callsign or mission saved flag, chosen by cntDTC.blnCamp_TE, and then call Check_Saved_Status.
Option Strict Off
Imports System.Math
Imports System.IO
Imports System.Text
Imports DorveTo
Imports DorveTo.General
Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region " Vars and Stuff "

#End Region

    ''' <summary>
    ''' Reads fName into memory, finds each directory entry whose name has the .OBJ extension and
    ''' loads its objectives into ObjectiveTable. blnTheaterInstalled ends False for a missing file
    ''' or when all five sub-versions fail, and True when an attempt succeeds. Only the ReadObjFile
    ''' calls are inside Try, so an exception while parsing the directory itself reaches the caller.
    ''' With several .OBJ entries, each one resets ObjNr to 0 and refills the table from the start.
    ''' </summary>
    Public Sub GetObj(ByVal fName As String)
        ' File.Exists also returns False for a null or invalid path or one that cannot be
        ' accessed, so all of these take the message path.
        If Not File.Exists(fName) Then
            MessageBox.Show("Could not find: " & fName)
            blnTheaterInstalled = False
            Return
        End If
        Dim byCont() As Byte
        Dim fi As FileInfo
        Dim intBufsize, i As Integer
        Dim intPosition As Integer
        Dim intDirectory As Integer
        fi = New FileInfo(fName)
        ' ReDim takes an upper bound, so Length - 1 gives an array of exactly the file size. The
        ' CType to Integer throws for a length that does not fit an Integer.
        ReDim byCont(CType(fi.Length - 1, Integer))
        Using fStream As FileStream = New FileStream(fName, FileMode.Open)
            fStream.Seek(0, SeekOrigin.Begin)
            fStream.Read(byCont, 0, byCont.Length)
            fStream.Close()
        End Using
        'every pointer in the real obj file is relative to the start of the file,
        'so I need to read the whole file....
        intDirectory = BitConverter.ToInt32(byCont, 0)
        intPosition = intDirectory
        ' The first four bytes hold the directory's offset, and the directory starts with a 32-bit
        ' entry count, which becomes the loop bound intBufsize.
        intBufsize = BitConverter.ToInt32(byCont, intPosition)
        intPosition = intPosition + 4
        Dim bytSize As Byte
        Dim strName As String
        Dim offset As UInteger
        Dim length As UInteger
        Dim fiObd As FileInfo
        Dim NumObjs As Integer
        Dim DataSize As Integer
        Dim CmpBuf() As Byte
        Dim size, tmpVersion As Integer
        'this loop goes through the obd files and finds the obj file....
        For i = 0 To intBufsize - 1
            ' A directory entry is a one-byte name length, the name in Encoding.Default, a 32-bit
            ' offset and a 32-bit length. intPosition moves past each field so the next pass
            ' starts on the next entry: a name of length 8 advances it by 1 + 8 + 4 + 4 = 17.
            bytSize = byCont(intPosition)
            intPosition += 1
            strName = System.Text.Encoding.Default.GetString(byCont, intPosition, bytSize)
            intPosition += bytSize
            offset = BitConverter.ToUInt32(byCont, intPosition)
            intPosition += 4
            length = BitConverter.ToUInt32(byCont, intPosition)
            intPosition += 4
            ' FileInfo is used here only to take the name's extension. ToUpperInvariant makes the
            ' test case-insensitive, so "a.obj" and "A.OBJ" both match.
            fiObd = New FileInfo(strName)
            If fiObd.Extension.ToUpperInvariant = ".OBJ" Then
                ' ObjNr is the write index into ObjectiveTable that ReadObjFile advances, so it
                ' must start at 0 before the parse attempts.
                ObjNr = 0
                'here I just assign the offest to a temp variable...
                tmpVersion = offset
                ' The entry's data opens with a 10-byte header: a 16-bit objective count, a 32-bit
                ' DataSize and a 32-bit size of the bytes that follow. Option Strict Off allows
                ' the UInteger offset to be assigned to the Integer tmpVersion without a cast.
                NumObjs = BitConverter.ToInt16(byCont, tmpVersion)
                tmpVersion += 2
                DataSize = BitConverter.ToInt32(byCont, tmpVersion)
                tmpVersion += 4
                size = BitConverter.ToInt32(byCont, tmpVersion)
                tmpVersion += 4
                ' The table gets NumObjs slots, and ReDim Preserve keeps existing elements up to
                ' the new bound. A count of 0 gives upper bound -1, which is an empty array.
                ReDim Preserve ObjectiveTable(NumObjs - 1)
                ' CmpBuf has upper bound size + 10, which is size + 11 bytes. Array.Copy fills the
                ' first size + 10 of them from the entry's offset: the header plus size data
                ' bytes. For example, size 1000 copies 1010 bytes and leaves the last byte 0, and
                ' the buffer passed on still starts with the header.
                ReDim CmpBuf(size + 10)
                Array.Copy(byCont, offset, CmpBuf, 0, size + 10)
                Dim subVer As Integer = 0
                ' A nonzero intFileVer is kept as it is. Only 0 is replaced, by 73, before
                ' parsing.
                If intFileVer = 0 Then
                    intFileVer = 73
                End If
                ' Tries subVer 0 to 4 and moves on after any exception. If subVer 4 also fails,
                ' a message is shown and blnTheaterInstalled is cleared.
                Do
                    Try
                        ReadObjFile(CmpBuf, intFileVer, subVer)
                        blnTheaterInstalled = True
                    Catch ex As Exception
                        subVer += 1
                        ' Continue Do returns to the Try with the next subVer and skips Exit Do.
                        ' The fifth failure falls through to the message and then to Exit Do.
                        If subVer < 5 Then Continue Do
                        blnTheaterInstalled = False
                        MessageBox.Show("Could not read: " & fName & vbCrLf & ex.Message)
                    End Try
                    Exit Do
                Loop
            End If
        Next
    End Sub

    ''' <summary>
    ''' Parses contents with DorveTo.ObjFile for the given version and sub-version and stores each
    ''' objective it yields in ObjectiveTable at ObjNr, advancing ObjNr. If objectives is Nothing,
    ''' the method returns without storing anything, and GetObj still counts that as success. Any
    ''' exception goes back to GetObj, which then tries the next subVer. This includes one from the
    ''' parser, from a property read, or from an index past the table that was sized from NumObjs.
    ''' </summary>
    Private Sub ReadObjFile(ByVal contents() As Byte, ByVal version As Integer, ByVal subVer As Integer)
        Dim objective As DorveTo.ObjFile = New DorveTo.ObjFile(contents, version, subVer)
        Dim objectivesInFile() As DorveTo.Objective = objective.objectives
        If objectivesInFile Is Nothing Then
            Return
        End If
        Dim detect_ratio() As Single
        Dim first_owner, supply, fuel, losses, priority As Byte
        Dim status() As Byte
        Dim lastRepair, id As UInteger
        Dim nameId As Short
        Dim parent As F4Structs.VU_ID
        Dim links As Byte
        Dim link_data() As F4Structs.CampObjectiveLinkDataType
        ' Each objective's properties are read before it is stored, so a property that throws ends
        ' this attempt before that objective reaches the table.
        For Each obj As DorveTo.Objective In objectivesInFile
            Dim camp_Base As DorveTo.CampaignBase = CType(obj, DorveTo.CampaignBase)
            lastRepair = obj.lastRepair
            id = CType(obj, DorveTo.CampaignBase).obj_flags
            supply = obj.supply
            fuel = obj.fuel
            losses = obj.losses
            status = obj.fstatus
            priority = obj.priority
            nameId = obj.nameId
            parent = obj.parent
            first_owner = obj.first_owner
            links = obj.links
            link_data = obj.link_data
            detect_ratio = obj.detect_ratio
            ' Objectives are stored in the order ObjFile returns them. After the loop, ObjNr
            ' counts every objective stored since GetObj last reset it.
            ObjectiveTable(ObjNr) = obj
            ObjNr = ObjNr + 1
        Next
    End Sub

    ''' <summary>
    ''' Removes every " BFS", leading space included, from an airport name, so "X BFS" gives "X".
    ''' The binary compare makes the match case-sensitive. A name without the tag is returned
    ''' unchanged, and so is Nothing, because InStr then gives 0.
    ''' </summary>
    Public Function CorrectAptName(ByVal Apt As String) As String
        Dim strResult As String
        strResult = Apt
        If InStr(Apt, " BFS", CompareMethod.Binary) > 0 Then
            strResult = Apt.Replace(" BFS", "")
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Every test works on the original Country, and each Replace works on the result so far, so
    ''' every tag found is removed: "X ITO BFS" gives "X". Binary compare makes the matches
    ''' case-sensitive.
    ''' </summary>
    Public Function CorrectCountyName(ByVal Country As String) As String
        Dim strResult As String
        strResult = Country
        If InStr(Country, " ITO", CompareMethod.Binary) > 0 Then
            strResult = strResult.Replace(" ITO", "")
        End If
        If InStr(Country, " BFS", CompareMethod.Binary) > 0 Then
            strResult = strResult.Replace(" BFS", "")
        End If
        If InStr(Country, " ME", CompareMethod.Binary) > 0 Then
            strResult = strResult.Replace(" ME", "")
        End If
        Return strResult
    End Function

    ''' <summary>
    ''' Returns the text up to the first space, trimmed. FirstSpace of "AB CD" is 3, Mid(Line, 1, 3)
    ''' is "AB ", and Trim gives "AB". A line with no space comes back whole because FirstSpace
    ''' returns its length, and an empty line gives "".
    ''' </summary>
    Private Function FirstWordSpace(ByVal Line As String) As String
        Dim Word As String
        Dim FWord As Integer
        FWord = 1
        FWord = FirstSpace(Line)
        Word = Mid(Line, 1, FWord)
        Word = Trim(Word)
        Return Word
    End Function

    ''' <summary>
    ''' IndexOf is 0-based and Mid is 1-based, so Mid(Line, 1, index) is exactly the text before the
    ''' comma: "AB,CD" gives index 2 and then "AB". With no comma the whole line comes back trimmed,
    ''' and a leading comma gives "".
    ''' </summary>
    Public Function FirstWordComma(ByVal Line As String) As String
        Dim Word As String
        Dim FWord As Integer
        FWord = 1
        FWord = Line.IndexOf(",")
        If FWord = -1 Then
            Word = Trim(Line)
        Else
            Word = Mid(Line, 1, FWord)
            Word = Trim(Word)
        End If
        Return Word
    End Function

    ''' <summary>
    ''' Works like FirstWordComma with "/" as the separator, so "AB/CD" gives "AB" and a line
    ''' without a slash comes back whole and trimmed.
    ''' </summary>
    Public Function FirstWordSlash(ByVal Line As String) As String
        Dim Word As String
        Dim FWord As Integer
        FWord = 1
        FWord = Line.IndexOf("/")
        If FWord = -1 Then
            Word = Trim(Line)
        Else
            Word = Mid(Line, 1, FWord)
            Word = Trim(Word)
        End If
        Return Word
    End Function

    ''' <summary>
    ''' "AB CD EF": FirstSpace 3 and SecondSpace 6 give Mid(Line, 3, 3) = " CD", trimmed to "CD".
    ''' The SecondSpace rules apply.
    ''' </summary>
    Private Function SecondWord(ByVal Line As String) As String
        Dim Word As String
        Dim FWord, SWord, Leng As Integer
        FWord = 1
        SWord = 1
        Leng = 1
        FWord = FirstSpace(Line)
        SWord = SecondSpace(Line)
        Leng = SWord - FWord
        Word = Mid(Line, FWord, Leng)
        Word = Trim(Word)
        Return Word
    End Function

    ''' <summary>
    ''' Returns everything from the second space to the end, trimmed, because Mid accepts a length
    ''' past the end and stops there. "AB CD EF" gives SecondSpace 6, then Mid(Line, 6, 8) = " EF",
    ''' then "EF". Any words after the third stay in the result.
    ''' </summary>
    Private Function ThirdWord(ByVal Line As String) As String
        Dim Word As String
        Dim FWord As Integer
        FWord = 1
        FWord = SecondSpace(Line)
        Word = Mid(Line, FWord, Line.Length)
        Word = Trim(Word)
        Return Word
    End Function

    ''' <summary>
    ''' Returns the 1-based position of the first space. The loop stops at Leng without testing the
    ''' last character, so a line with no space returns its length: "AB CD" gives 3 and "ABC" gives
    ''' 3. An empty line returns 1.
    ''' </summary>
    Private Function FirstSpace(ByVal Line As String) As Integer
        Dim Place, i, Leng As Integer
        Dim Znak As Char
        i = 1
        Leng = Line.Length
        Do Until i >= Leng
            Znak = Mid(Line, i, 1)
            If Znak = " " Then Exit Do
            i = i + 1
        Loop
        Place = i
        Return Place
    End Function

    ''' <summary>
    ''' Drops the first word and returns the rest, trimmed: "AB CD EF" gives FirstSpace 3, then " CD
    ''' EF", then "CD EF". If the character at that position is not a space, the line has no space
    ''' before its last character and the result is "". An empty line also gives "".
    ''' </summary>
    Private Function CutFirstWordSpace(ByVal Line As String) As String
        Dim Word As String
        Dim FPlace As Integer
        FPlace = FirstSpace(Line)
        If Mid(Line, FPlace, 1) = " " Then
            Word = Mid(Line, FPlace, Line.Length)
        Else
            Word = ""
        End If
        Word = Trim(Word)
        Return Word
    End Function

    ''' <summary>
    ''' IndexOf gives the comma's 0-based index, so FPlace + 2 is the 1-based position just after
    ''' the comma. "AB,CD" gives 2 and Mid(Line, 4) = "CD". With no comma the result is "", and a
    ''' trailing comma also gives "" because Mid starting past the end is empty.
    ''' </summary>
    Public Function CutFirstWordComma(ByVal Line As String) As String
        Dim Word As String
        Dim FPlace As Integer
        FPlace = 1
        FPlace = Line.IndexOf(",")
        If FPlace = -1 Then
            Word = ""
        Else
            Word = Mid(Line, FPlace + 2, Line.Length)
            Word = Trim(Word)
        End If
        Return Word
    End Function

    ''' <summary>
    ''' Works like CutFirstWordComma with "/" as the separator: "AB/CD" gives "CD", and a line
    ''' without a slash gives "".
    ''' </summary>
    Public Function CutFirstWordSlash(ByVal Line As String) As String
        Dim Word As String
        Dim FPlace As Integer
        FPlace = 1
        FPlace = Line.IndexOf("/")
        If FPlace = -1 Then
            Word = ""
        Else
            Word = Mid(Line, FPlace + 2, Line.Length)
            Word = Trim(Word)
        End If
        Return Word
    End Function

    ''' <summary>
    ''' Searches from just past the first space and returns the position of the second space, or
    ''' Leng. "AB CD EF" gives 6. Without a space before its last character, i starts above Leng
    ''' and is returned as it is.
    ''' </summary>
    Private Function SecondSpace(ByVal Line As String) As Integer
        Dim Place, i, Leng As Integer
        Dim Znak As Char
        i = 1
        Leng = Line.Length
        i = FirstSpace(Line) + 1
        Do Until i >= Leng
            Znak = Mid(Line, i, 1)
            If Znak = " " Then Exit Do
            i = i + 1
        Loop
        Place = i
        Return Place
    End Function

#Region " Toolbar call subs "

    ''' <summary>
    ''' Focused is true only while the combo box has input focus, so a SelectedIndex set from code
    ''' while focus is elsewhere does not call SetTheater.
    ''' </summary>
    Private Sub tscTheater_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscTheater.SelectedIndexChanged
        If tscTheater.Focused Then SetTheater()
    End Sub

    ''' <summary>
    ''' Each toolbar button calls the same routine with the same argument as its View menu item, so
    ''' both routes open the same view.
    ''' </summary>
    Private Sub tsbMissionBrief_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbMissionBrief.Click
        DataCard("Brief")
    End Sub

    Private Sub tsbDataCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDataCard.Click
        DataCard("DataCard")
    End Sub

    Private Sub tsbCoordinationCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCoordinationCard.Click
        DataCard("CoordinationCard")
    End Sub

    Private Sub tsbDTC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDTC.Click
        DTC()
    End Sub

    Private Sub tsbMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbMap.Click
        Map()
    End Sub

    Private Sub tsbWeather_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbWeather.Click
        Weather()
    End Sub

    Private Sub tsbPopUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPopUp.Click
        PopUp()
    End Sub

    Private Sub tsbHADB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbHADB.Click
        HADB()
    End Sub

    Private Sub tsbTOSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbTOSS.Click
        TOSS()
    End Sub

    Private Sub tsbPerformance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPerformance.Click
        Performance()
    End Sub

    Private Sub tsbThreats_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbThreats.Click
        Threats()
    End Sub

    Private Sub tsbMunition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbMunition.Click
        Munition()
    End Sub

#End Region

#Region " Main Menu call subs "

#Region " File "

    ''' <summary>
    ''' OpenMission runs before FillMap, and only when blnFalconFound is set. Otherwise, after the
    ''' message, PerformClick raises tsbDTC_Click, which calls DTC(). Tab 0 of cntDTC is selected
    ''' only after that.
    ''' </summary>
    Private Sub mnuOpenMission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenMission.Click
        If blnFalconFound Then
            cntDataCard.OpenMission()
            cntDataCard.FillMap()
        Else
            MessageBox.Show("No Falcon install found by WDP, show WDP where Falcon is installed", "Caution")
            tsbDTC.PerformClick()
            cntDTC.tabDTC.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Recent item N opens arrRecentList(N), so the menu order has to match the list order.
    ''' </summary>
    Private Sub mnuRecent0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecent0.Click
        cntDataCard.OpenFile(arrRecentList(0))
    End Sub

    Private Sub mnuRecent1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecent1.Click
        cntDataCard.OpenFile(arrRecentList(1))
    End Sub

    Private Sub mnuRecent2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecent2.Click
        cntDataCard.OpenFile(arrRecentList(2))
    End Sub

    Private Sub mnuRecent3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecent3.Click
        cntDataCard.OpenFile(arrRecentList(3))
    End Sub

    Private Sub mnuRecent4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecent4.Click
        cntDataCard.OpenFile(arrRecentList(4))
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

#End Region

#Region " View "

    Private Sub mnuBriefing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBriefing.Click
        DataCard("Brief")
    End Sub

    Private Sub mnuDataCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDataCard.Click
        DataCard("DataCard")
    End Sub

    Private Sub mnuCoordinationCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCoordinationCard.Click
        DataCard("CoordinationCard")
    End Sub

    Private Sub mnuDTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDTC.Click
        DTC()
    End Sub

    Private Sub mnuMAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMAP.Click
        Map()
    End Sub

    Private Sub mnuWeather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeather.Click
        Weather()
    End Sub

    Private Sub mnuPerformance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPerformance.Click
        Performance()
    End Sub

    Private Sub mnuPopUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopUp.Click
        PopUp()
    End Sub

    Private Sub mnuHADB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHADB.Click
        HADB()
    End Sub

    Private Sub mnuTOSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTOSS.Click
        TOSS()
    End Sub

    Private Sub mnuThreats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuThreats.Click
        Threats()
    End Sub

    Private Sub mnuMunition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMunition.Click
        Munition()
    End Sub

#End Region

#Region " Window "

    ''' <summary>
    ''' Each click shows a new fclsAtoTargetList as a modal dialog.
    ''' </summary>
    Private Sub mnuAtoTgtList_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles mnuAtoTgtList.Click

        Dim AtoTgtList As fclsAtoTargetList = New fclsAtoTargetList
        AtoTgtList.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the current settings into a new fclsSettings and shows it modally. On OK the values
    ''' are copied back and saved with WriteSetup; on cancel nothing changes. The dialog is disposed
    ''' whichever button closed it, and GC.Collect then forces a full collection.
    ''' </summary>
    Private Sub mnuSettings_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles mnuSettings.Click

        Dim SettingSheet As fclsSettings = New fclsSettings
        SettingSheet.DataCardPath = DataCardPath
        SettingSheet.Screen = Screen
        SettingSheet.WindowLoc = blnSaveLoc
        SettingSheet.AutoLoad = AutoLoadLastMission
        SettingSheet.LargeMap = blnLargeMap
        SettingSheet.Tooltip = blnToolTips
        SettingSheet.KneeUpdater = blnKneeUpdater

        Dim dlgResult As DialogResult = SettingSheet.ShowDialog

        'if the user presses ok we wanna save those settings...
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' Screen is compared first so that SetScreen runs only when the screen setting
            ' actually changed.
            If SettingSheet.Screen <> Screen Then
                Screen = SettingSheet.Screen
                SetScreen()
            End If
            'even if they haven't changed, the changes wouldn't hurt...
            DataCardPath = SettingSheet.DataCardPath
            blnSaveLoc = SettingSheet.WindowLoc
            AutoLoadLastMission = SettingSheet.AutoLoad
            blnLargeMap = SettingSheet.LargeMap
            blnToolTips = SettingSheet.Tooltip
            blnKneeUpdater = SettingSheet.KneeUpdater
            WriteSetup()
        End If
        SettingSheet.Dispose()
        GC.Collect()
    End Sub

#End Region

#Region " Help "

    ''' <summary>
    ''' fclsAbout here is the Visual Basic default instance of that form, so the same About form
    ''' object is shown on each click.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        fclsAbout.ShowDialog()
    End Sub

#End Region

#End Region

#Region " Map Subs "

    Private Sub btnMapBuilding_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMapBuilding.Click
        MapBuildingSelection()
    End Sub

    Private Sub btnSavePng_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSavePng.Click
        ' Every save overwrites the same Temp.png.
        Dim FileName As String = ProgramPath & "\SavedMaps\Temp.png"
        cntMap.Image.Save(FileName, System.Drawing.Imaging.ImageFormat.Png)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Dim FileName As String = SaveMap(True)
    End Sub

    ''' <summary>
    ''' After the zoom, MapZoom and MapPoint are copied back from cntMap so that the form's values
    ''' match the control's zoom factor and origin.
    ''' </summary>
    Private Sub btnZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomOut.Click
        cntMap.ZoomOut()
        MapZoom = cntMap.ZoomFactor
        MapPoint = cntMap.Origin
    End Sub

    ''' <summary>
    ''' Same as btnZoomOut_Click, in the other zoom direction.
    ''' </summary>
    Private Sub btnZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomIn.Click
        cntMap.ZoomIn()
        MapZoom = cntMap.ZoomFactor
        MapPoint = cntMap.Origin
    End Sub

    ''' <summary>
    ''' On OK, InsertArea applies the change to the DTC. blnCamp_TE then picks whether the callsign
    ''' or the mission saved flag is cleared, and Check_Saved_Status updates from those flags. These
    ''' same steps follow the other DTC edits in this file. The dialog is disposed after both OK and
    ''' cancel.
    ''' </summary>
    Private Sub btnChangeArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeArea.Click
        Dim ChangeLine As fclsChangeLine = New fclsChangeLine
        ChangeLine.Location = New Point(660, 400)
        ChangeLine.ShowDialog()
        If ChangeLine.DialogResult = DialogResult.OK Then
            cntDTC.InsertArea()
            If cntDTC.blnCamp_TE Then
                cntDTC.blnCallsignSaved = False
            Else
                cntDTC.blnMissionSaved = False
            End If
            cntDTC.Check_Saved_Status()
        End If
        ChangeLine.Dispose()
    End Sub

#End Region

#Region " DTC Infobox Buttons "

    Private Sub btnClearLines_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearLines.Click
        cntDTC.ClearLines()
        Draw(True)
    End Sub

    ''' <summary>
    ''' The callsign DTC is saved first, then the TE file with the "Both" argument.
    ''' </summary>
    Private Sub btnSaveDTC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveDTC.Click
        SaveCallsign_DTC(True)
        SaveTE_DTC("Both")
    End Sub

    Private Sub btnMeasure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        Measure()
    End Sub

    Private Sub btnSaveBullseye_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveBullseye.Click
        SaveTE()
    End Sub

    ''' <summary>
    ''' Does nothing until blnMissionLoaded is set. After AutoFillPPT it marks the active DTC
    ''' unsaved in the same way as btnChangeArea_Click.
    ''' </summary>
    Private Sub btnAutoPPT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAutoPPT.Click
        If blnMissionLoaded Then
            AutoFillPPT()
            If cntDTC.blnCamp_TE Then
                cntDTC.blnCallsignSaved = False
            Else
                cntDTC.blnMissionSaved = False
            End If
            cntDTC.Check_Saved_Status()
        End If
    End Sub

    Private Sub btnClearPPT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearPPT.Click
        ' After clearing, MapPoint takes the map's current origin before Draw(False), as in the
        ' other redraw handlers, and the active DTC is marked unsaved.
        cntDTC.ClearPPT()
        MapPoint = cntMap.Origin
        Draw(False)
        If cntDTC.blnCamp_TE Then
            cntDTC.blnCallsignSaved = False
        Else
            cntDTC.blnMissionSaved = False
        End If
        cntDTC.Check_Saved_Status()
    End Sub

#End Region

#Region " All check box sub "


    'if the user wants to select all checkBoxes again then here the action....
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' The button's text holds the toggle state: "De-select all" means the boxes were last
        ' checked, so the next click clears them. chbSearchLarge is not part of the toggle.
        If btnSelectAll.Text = "De-select all" Then
            btnSelectAll.Text = "Select all"
            chbSA2.CheckState = CheckState.Unchecked
            chbSA3.CheckState = CheckState.Unchecked
            chbSA4.CheckState = CheckState.Unchecked
            chbSA5.CheckState = CheckState.Unchecked
            chbSA6.CheckState = CheckState.Unchecked
            chbSA8.CheckState = CheckState.Unchecked
            chbSA10.CheckState = CheckState.Unchecked
            chbSA11.CheckState = CheckState.Unchecked
            chbSA13.CheckState = CheckState.Unchecked
            chbSA15.CheckState = CheckState.Unchecked
            chbSA17.CheckState = CheckState.Unchecked
            chb2S6.CheckState = CheckState.Unchecked
            chbChapparal.CheckState = CheckState.Unchecked
            chbSkyGuard.CheckState = CheckState.Unchecked
            chbNike.CheckState = CheckState.Unchecked
            chbHawk.CheckState = CheckState.Unchecked
            chbPatriot.CheckState = CheckState.Unchecked
            chbSearch.CheckState = CheckState.Unchecked
            Me.Refresh()
        Else
            btnSelectAll.Text = "De-select all"
            chbSA2.CheckState = CheckState.Checked
            chbSA3.CheckState = CheckState.Checked
            chbSA4.CheckState = CheckState.Checked
            chbSA5.CheckState = CheckState.Checked
            chbSA6.CheckState = CheckState.Checked
            chbSA8.CheckState = CheckState.Checked
            chbSA10.CheckState = CheckState.Checked
            chbSA11.CheckState = CheckState.Checked
            chbSA13.CheckState = CheckState.Checked
            chbSA15.CheckState = CheckState.Checked
            chbSA17.CheckState = CheckState.Checked
            chb2S6.CheckState = CheckState.Checked
            chbChapparal.CheckState = CheckState.Checked
            chbSkyGuard.CheckState = CheckState.Checked
            chbNike.CheckState = CheckState.Checked
            chbHawk.CheckState = CheckState.Checked
            chbPatriot.CheckState = CheckState.Checked
            chbSearch.CheckState = CheckState.Checked
            Me.Refresh()
        End If
        ' Setting CheckState from code raises CheckedChanged but not Click, so chbSearch_Click
        ' does not run for these boxes. Recon, SAMs and Draw are called here instead, in the same
        ' order.
        Recon()
        SAMs()
        Draw(False)
    End Sub

#End Region

#Region " DTC map display checkBox Changed "

    'Map
    Private Sub chbWhiteMap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbWhiteMap.CheckedChanged
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub

    Private Sub chbBullsEye_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbBullsEye.CheckedChanged
        ' chbExtraLines and chbShowBullsEyeCursor are shown only while the bullseye is on. If
        ' chbExtraLines was checked, unchecking it raises its own CheckedChanged, which redraws
        ' once before this handler redraws again.
        If chbBullsEye.CheckState = CheckState.Checked Then
            chbExtraLines.Visible = True
            chbShowBullsEyeCursor.Visible = True
        Else
            chbExtraLines.CheckState = CheckState.Unchecked
            chbExtraLines.Visible = False
            chbShowBullsEyeCursor.Visible = False
        End If
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub

    Private Sub chbExtraLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExtraLines.CheckedChanged
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub

    'Grids
    Private Sub chbGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbGrid.CheckedChanged
        GridSelection()
    End Sub

    Private Sub chbFineGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFineGrid.CheckedChanged
        GridSelection()
    End Sub

    Private Sub chbTranspartent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTranspartent.CheckedChanged
        GridSelection()
    End Sub

    Private Sub chbNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNumbers.CheckedChanged
        GridSelection()
    End Sub

    'Apt
    Private Sub chbApt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbApt.CheckedChanged
        AptSelection()
    End Sub

    Private Sub chbAirstrips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAirstrips.CheckedChanged
        AptSelection()
    End Sub

    Private Sub chbAptName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAptName.CheckedChanged
        AptNameSelection("Name")
    End Sub

    Private Sub chbIcao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIcao.CheckedChanged
        AptNameSelection("ICAO")
    End Sub

    Private Sub chbIata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIata.CheckedChanged
        AptNameSelection("IATA")
    End Sub

    'Vortacs
    Private Sub chbShowVortac_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbShowVortac.CheckedChanged
        ' chbTcnMaxRange is shown only while vortacs are on. Hiding it keeps its checked state,
        ' unlike chbExtraLines under the bullseye. Refresh repaints the form before the map is
        ' redrawn.
        If chbShowVortac.Checked Then
            chbTcnMaxRange.Visible = True
        Else
            chbTcnMaxRange.Visible = False
        End If
        Me.Refresh()
        Draw(False)
    End Sub
    Private Sub chbTcnMaxRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTcnMaxRange.CheckedChanged
        Draw(False)
    End Sub


    Private Sub chbSTPT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSTPT.CheckedChanged
        STPTSelection()
    End Sub

    Private Sub chbSTPT_Nr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSTPT_Nr.CheckedChanged
        showSTPTnr()
    End Sub

    Private Sub chbTrkDist_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbTrkDist.CheckedChanged
        ShowTrkDist()
    End Sub

    'PPTs
    Private Sub chbPPT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPPT.CheckedChanged
        PPTSelection()
    End Sub

    Private Sub chbPPT_Nr_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbPPT_Nr.CheckedChanged
        ShowPPTnr()
    End Sub


    Private Sub chbLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLine.CheckedChanged
        LineSelection()
    End Sub

    Private Sub chbTankers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTankers.CheckedChanged
        TankerSelection()
    End Sub

    ''' <summary>
    ''' This handler uses Click rather than CheckedChanged, so only a user's click redraws the map;
    ''' a Checked change made from code does not.
    ''' </summary>
    Private Sub chbJstars_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbJstars.Click
        Draw(False)
    End Sub

    Private Sub chbNavOffsets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNavOffsets.CheckedChanged
        Draw(False)
    End Sub

    'Searches
    Private Sub chbSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles chbSA6.Click, chbSA2.Click, chbSA3.Click, chbSA4.Click, chbSA5.Click, _
        chbNike.Click, chbHawk.Click, chbPatriot.Click, chbSA11.Click, chbSA15.Click, _
        chbSA17.Click, chbSA10.Click, chbSA13.Click, chb2S6.Click, chbSA8.Click, _
        chbSkyGuard.Click, chbChapparal.Click, chbSearch.Click, chbSearchLarge.Click

        ' One handler serves every SAM and search box, chbSearchLarge included. Recon and SAMs run
        ' in that order before the redraw.
        Recon()
        SAMs()
        Draw(False)
    End Sub

    Public Sub chbCallsign_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chbCallsign.Click

        ' blnCamp_TE is set before Camp_TE runs. The edit handlers also use it to pick which saved
        ' flag to clear, and True selects the callsign DTC.
        cntDTC.blnCamp_TE = True
        cntDTC.Camp_TE()
        MapPoint = cntMap.Origin
        Draw(False)

    End Sub

    Public Sub chbMission_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chbMission.Click

        ' False selects the mission DTC; the remaining steps match chbCallsign_Click.
        cntDTC.blnCamp_TE = False
        cntDTC.Camp_TE()
        MapPoint = cntMap.Origin
        Draw(False)

    End Sub

    Private Sub chbCheatSAMNoSpot_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbCheatSamNoSpot.CheckedChanged
        Draw(True)
    End Sub

    Private Sub chbCheatSamOnMove_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbCheatSamOnMove.CheckedChanged
        Draw(True)
    End Sub

    Private Sub chbCheatSamInActive_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbCheatSamInActive.CheckedChanged
        Draw(True)
    End Sub

    Private Sub chbShowSamNoRadar_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbShowSamNoRadar.CheckedChanged
        Draw(True)
    End Sub

    Private Sub chbShowSamOwnside_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbShowSamOwnside.CheckedChanged
        Draw(True)
    End Sub

    Private Sub chbShowSearchOwnside_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chbShowSearchOwnside.Click
        Draw(True)
    End Sub

    Private Sub chbFillCircles_Click(ByVal sender As Object, ByVal e As EventArgs)
        Draw(True)
    End Sub

#End Region

#Region " cbo subs "

    Private Sub cboTextColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTextColor.SelectedIndexChanged
        ' paint immedialy if map has been loaded before
        If blnLoaded Then Draw(True)
    End Sub

#End Region

#Region " num subs "

    Private Sub numTrkDist_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numTrkDist.ValueChanged
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub

#End Region

#Region " List subs "

    ''' <summary>
    ''' The pop-up list hides as soon as the pointer leaves it.
    ''' </summary>
    Private Sub lsbSelect_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lsbSelect.MouseLeave
        lsbSelect.Visible = False
    End Sub

    Private Sub lsbSelect_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles lsbSelect.MouseHover
        ' Focus here calls Control.Focus, which tries to give the list input focus and returns
        ' whether that worked. The list hides only when it could not take focus.
        If Not lsbSelect.Focus Then lsbSelect.Visible = False
    End Sub

    ''' <summary>
    ''' Converts the pointer's screen position to list coordinates and selects the item under it, so
    ''' the highlight follows the mouse. Off the items, IndexFromPoint returns -1 and the selection
    ''' is left unchanged.
    ''' </summary>
    Private Sub lsbSelect_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lsbSelect.MouseMove
        Dim iNdEx As Integer
        Dim loc As Point = lsbSelect.PointToClient(MousePosition)
        iNdEx = lsbSelect.IndexFromPoint(loc)
        If iNdEx > -1 Then
            lsbSelect.SelectedIndex = iNdEx
        End If
    End Sub

    Private Sub lsbSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lsbSelect.Click
        lsbSelect.Visible = False
        If lsbSelect.SelectedItem = "PPT" Then
            Dim nPPT As fclsPPT = New fclsPPT
            nPPT.StartPosition = FormStartPosition.CenterParent
            nPPT.PptNr = CType(CheckLastPPT(), Integer)
            nPPT.ShowDialog()
            ' The PPT dialog is disposed on both paths: before the early Exit Sub on OK, and after
            ' the If otherwise.
            If nPPT.DialogResult = Windows.Forms.DialogResult.OK Then
                nPPT.Dispose()
                MapPoint = cntMap.Origin
                Draw(False)
                Exit Sub
            End If
            nPPT.Dispose()
        Else
            If lsbSelect.SelectedItem = "Line 1" Then
                intLine = 1
            ElseIf lsbSelect.SelectedItem = "Line 2" Then
                intLine = 2
            ElseIf lsbSelect.SelectedItem = "Line 3" Then
                intLine = 3
            ElseIf lsbSelect.SelectedItem = "Line 4" Then
                intLine = 4
            ElseIf lsbSelect.SelectedItem = "Set Bullseye" Then
                ' CurPos is already in theater km, Y counted from the south edge (SetPosLabels),
                ' the units of the bullseye. CType to Short rounds halves to even (500.5 gives 500).
                CampaignTable(0).BullseyeX = CType(CurPos.X, Short)
                CampaignTable(0).BullseyeY = CType(CurPos.Y, Short)
                ' The moved bullseye can now be saved into the TE file (the button starts hidden
                ' and disabled).
                btnSaveBullseye.Visible = True
                btnSaveBullseye.Enabled = True
                MapPoint = cntMap.Origin
                Draw(False)
                Return
            End If
            Dim cntSelect As fclsLines = New fclsLines
            cntSelect.ShowDialog()
            ' On OK the handler redraws and marks the active DTC unsaved, like the other edit
            ' handlers; on cancel it only disposes the dialog.
            If cntSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                MapPoint = cntMap.Origin
                Draw(False)
                'set savetag to false
                If cntDTC.blnCamp_TE Then
                    cntDTC.blnCallsignSaved = False
                Else
                    cntDTC.blnMissionSaved = False
                End If

                cntDTC.Check_Saved_Status()
            End If
            cntSelect.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The tanker list hides when it loses focus. On hover, it hides when Control.Focus cannot give
    ''' it focus, in the same way as lsbSelect.
    ''' </summary>
    Private Sub lsbTanker_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles lsbTanker.Leave
        lsbTanker.Visible = False
    End Sub

    Private Sub lsbTanker_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles lsbTanker.MouseHover
        If Not lsbTanker.Focus Then lsbTanker.Visible = False
    End Sub

#End Region

End Class
