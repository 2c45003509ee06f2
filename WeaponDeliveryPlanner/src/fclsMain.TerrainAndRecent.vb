' Loads the terrain database for a theater folder and answers terrain height queries against it,
' builds the navaid table from the campaign station data, and keeps the five-entry recent-files
' menu in step with arrRecentList. CreateTerrainDB must succeed before GetTerrainHeight returns
' real heights, as GetTerrainHeight checks terrainLoaded and otherwise returns 0. UpdateRecent
' moves the last opened file to the top of the list and then calls SetRecentFile to relabel the
' menu items.
Imports System.IO

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form


    Private Function CreateTerrainDB(ByVal PathName As String) As Boolean
        Dim terrainDotMapFileReader As New DorveTo.DorveTo.Terrain.TheaterDotMapFileReader
        Dim terrainDotLxFileReader As New DorveTo.DorveTo.Terrain.TheaterDotLxFileReader
        Dim rightPartOfPath As String
        Dim ChosenTilefile As String
        Dim L2File As String
        Dim O2File As String
        Dim lx As Integer

        L2File = ""
        O2File = ""

        ' Clears the old tables before they are rebuilt; if terrainDB is still Nothing the
        ' exception is swallowed.
        Try
            terrainDB.TheaterDotLxFiles = Nothing
            terrainDB.TheaterDotMap = Nothing

        Catch ex As Exception

        End Try

        If PathName = "" Then
            Return False
        End If

        terrainDB = New DorveTo.DorveTo.Terrain.TerrainDB

        ' The path is lowercased so it can be compared with the lowercase "terrain\" suffix.
        PathName = LCase(PathName)
        PathName = Trim(PathName)
        ChosenTilefile = "terrain\"
        ' Mid is 1-based, so starting at Length-7 takes the last eight characters. For
        ' "c:\f\terrain\" (13 chars) it starts at 6 and yields "terrain\", so nothing is appended.
        ' "terrain\" is appended directly, so a path not already ending in it needs its own
        ' trailing separator.
        rightPartOfPath = Mid(PathName, Math.Max(1, PathName.Length - 7), PathName.Length)
        If rightPartOfPath <> ChosenTilefile Then PathName = PathName & ChosenTilefile
        terrainDB.TheaterDotMap = terrainDotMapFileReader.ReadTheaterDotMapFile(PathName & "theater.map")
        ' The map's base longitude and latitude become the global origin used elsewhere for
        ' coordinate conversion.
        FALCON_ORIGIN_LONG = terrainDB.TheaterDotMap.baseLong
        FALCON_ORIGIN_LAT = terrainDB.TheaterDotMap.baseLat

        ' if tileset is modded (ie GERMAN, NWG, EBG), use different theater_GERMAN.L2/O2
        If tileSet <> "" Then
            ' GetDirectoryName on a path ending in "terrain\" returns the terrain folder itself,
            ' so the files are looked up inside it.
            L2File = Path.GetDirectoryName(PathName) & Path.DirectorySeparatorChar & "theater_" & tileSet & ".L2"
            O2File = Path.GetDirectoryName(PathName) & Path.DirectorySeparatorChar & "theater_" & tileSet & ".O2"
        End If

        ' The fallback order is: the current tileSet, then the tileset from GetSetTileset, then
        ' the plain theater.L2. When tileSet is empty, L2File is still "", so File.Exists fails
        ' and the fallback runs.
        If Not File.Exists(L2File) Then
            tileSet = GetSetTileset()
            If tileSet <> "" Then
                L2File = Path.GetDirectoryName(PathName) & Path.DirectorySeparatorChar & "theater_" & tileSet & ".L2"
                O2File = Path.GetDirectoryName(PathName) & Path.DirectorySeparatorChar & "theater_" & tileSet & ".O2"
            End If

            If Not File.Exists(L2File) Then
                ' Clearing tileSet makes the level loader below use the unmodded file names.
                tileSet = ""
                L2File = Path.GetDirectoryName(PathName) & Path.DirectorySeparatorChar & "theater.L2"
                O2File = Path.GetDirectoryName(PathName) & Path.DirectorySeparatorChar & "theater.O2"
            End If
        End If

        If File.Exists(L2File) Then
            ' There is one slot per level of detail, as counted by theater.map.
            Array.Resize(terrainDB.TheaterDotLxFiles, CInt(terrainDB.TheaterDotMap.NumLODs))

            For lx = 0 To terrainDB.TheaterDotMap.NumLODs - 1
                Try
                    ' A level that fails leaves its slot empty and the loop goes on, so the
                    ' function still returns True. Only a failure at level 2 is reported as losing
                    ' elevation data.
                    terrainDB.TheaterDotLxFiles(lx) = terrainDotLxFileReader.LoadTheaterDotLxFile(CType(lx, UInteger), PathName, tileSet)
                Catch ex As Exception
                    If lx = 2 Then
                        MessageBox.Show("Failed to load terrain files: L" & lx & "/O" & lx & vbCrLf & vbCrLf & "No elevation data available", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        MessageBox.Show("Failed to load terrain files: L" & lx & "/O" & lx & vbCrLf & vbCrLf & "This is information only, you will not notice any difference!", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End Try
            Next

            Return True

        End If

        MessageBox.Show("Terrain elevation files not found", "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Return False

    End Function

    Public Function GetTerrainHeight(ByVal feetNorth As Single, ByVal feetEast As Single) As Single
        Dim terrainHeightCalculator As New DorveTo.DorveTo.Terrain.TerrainHeightCalculator()
        Dim TempSingle As Single

        ' If terrain is not loaded, or the calculation throws, TempSingle keeps its default of 0,
        ' so callers get ground level.
        If terrainLoaded Then
            Try
                TempSingle = terrainHeightCalculator.CalculateTerrainHeight(feetNorth, feetEast, terrainDB)
            Catch ex As Exception
                TempSingle = 0
            End Try
        End If

        Return TempSingle

    End Function


    ''' <summary>
    ''' Rebuilds tblNavaids from scratch. Only stations with a non-zero range and an objective found
    ''' by GetObjNrFromCampId are kept, and the array grows by one for each match.
    ''' </summary>
    Private Sub PopulateNavaids()
        Dim tempId As Integer = 0
        Dim tempCampCount As Integer

        Array.Resize(tblNavaids, 0)
        For I As Integer = 0 To arrStatIls.Length - 1
            If arrStatIls(I).Range <> 0 Then
                ' get object number from campaign id
                tempCampCount = GetObjNrFromCampId(arrStatIls(I).ID)
                If tempCampCount <> -1 Then
                    ' resize navaid array
                    Array.Resize(tblNavaids, tblNavaids.Length + 1)

                    ' store object id
                    tblNavaids(tblNavaids.Length - 1).TcnCampId = arrStatIls(I).ID
                    ' store campaign channel id
                    tblNavaids(tblNavaids.Length - 1).TcnChnl = CStr(arrStatIls(I).TcnChl)
                    ' store campaign band id
                    tblNavaids(tblNavaids.Length - 1).TcnBand = arrStatIls(I).TcnBand
                    ' store campaign range
                    tblNavaids(tblNavaids.Length - 1).TcnRange = arrStatIls(I).Range
                    ' store name of station
                    tblNavaids(tblNavaids.Length - 1).TcnName = GetObjTName(ObjectiveTable(tempCampCount).id)
                    ' The words "Airbase" and "Vortac" are removed from the objective name to
                    ' leave the bare station name.
                    tblNavaids(tblNavaids.Length - 1).TcnName = Replace(tblNavaids(tblNavaids.Length - 1).TcnName, "Airbase", "")
                    tblNavaids(tblNavaids.Length - 1).TcnName = Replace(tblNavaids(tblNavaids.Length - 1).TcnName, "Vortac", "")
                    ' store owner of station
                    tempId = GetObjCurrentOwner(ObjectiveTable(tempCampCount).id)
                    tblNavaids(tblNavaids.Length - 1).TcnOwner = tempId
                    ' store object amount at location
                    tblNavaids(tblNavaids.Length - 1).TcnObjCt = ObjectiveTable(tempCampCount).entityType - 100

                    ' store campaign x map coordinate
                    tblNavaids(tblNavaids.Length - 1).TcnGridX = ObjectiveTable(tempCampCount).x
                    ' store campaign y map coordinate
                    tblNavaids(tblNavaids.Length - 1).TcnGridY = ObjectiveTable(tempCampCount).y

                    ' calculate x feet
                    tblNavaids(tblNavaids.Length - 1).TcnX = ObjectiveTable(tempCampCount).x * P.KM_TO_FT
                    ' calculate y feet
                    tblNavaids(tblNavaids.Length - 1).TcnY = ObjectiveTable(tempCampCount).y * P.KM_TO_FT

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Counts the exact matches of ch in value. An empty string gives 0.
    ''' </summary>
    Public Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        CountCharacter = 0
        For Each c As Char In value
            If c = ch Then CountCharacter += 1
        Next c
    End Function

    Private Sub SetRecentFile()
        ' All five items are disabled first, so slots that are now empty stay greyed out. Their
        ' old text is kept.
        mnuRecent0.Enabled = False
        mnuRecent1.Enabled = False
        mnuRecent2.Enabled = False
        mnuRecent3.Enabled = False
        mnuRecent4.Enabled = False

        ' Menu labels are numbered from 1 while the array index is 0-based. arrRecentList must
        ' hold at least five entries.
        If arrRecentList(0) <> "" Then
            mnuRecent0.Text = "1 " & arrRecentList(0)
            mnuRecent0.Enabled = True
        End If
        If arrRecentList(1) <> "" Then
            mnuRecent1.Text = "2 " & arrRecentList(1)
            mnuRecent1.Enabled = True
        End If
        If arrRecentList(2) <> "" Then
            mnuRecent2.Text = "3 " & arrRecentList(2)
            mnuRecent2.Enabled = True
        End If
        If arrRecentList(3) <> "" Then
            mnuRecent3.Text = "4 " & arrRecentList(3)
            mnuRecent3.Enabled = True
        End If
        If arrRecentList(4) <> "" Then
            mnuRecent4.Text = "5 " & arrRecentList(4)
            mnuRecent4.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Only the top slot is compared with strLastTeFile, so opening the current top file again
    ''' changes nothing.
    ''' </summary>
    Public Sub UpdateRecent()
        Dim tempList() As String

        ' redim temporary array
        ReDim tempList(arrRecentList.Length)

        ' list has changed
        If strLastTeFile <> arrRecentList(0) Then
            ' The old order is copied first, because the shift below overwrites entries it still
            ' needs to read.
            For I As Integer = 0 To arrRecentList.Length - 1
                tempList(I) = arrRecentList(I)
            Next I

            ' add to top position
            arrRecentList(0) = strLastTeFile
            ' move other positions
            For I As Integer = 1 To arrRecentList.Length - 1
                ' Each entry moves down one slot and the last one is dropped. For example,
                ' [A,B,C,D,E] with X becomes [X,A,B,C,D].
                arrRecentList(I) = tempList(I - 1)
            Next I
            ' refresh
            SetRecentFile()

        End If
    End Sub


End Class
