''' <summary>
''' Lets the player pick one flight of their own side from a tree built from the campaign tables
''' held in fclsMain. The choice is returned through fclsMain.SelFlightID and SelFlightNr, with
''' DialogResult OK. On load, the side is asked for first when fclsMain.Side is still -1. FillNodes
''' then adds a root per named team, package nodes for that side only, and one node per flight whose
''' Name holds the flight's "num/creator" id. Clicking a flight node parses that id back, and
''' package search compares the typed number with each package node's Tag. If the chosen team shows
''' no flights, FillNodes asks for the side once more and rebuilds itself.
''' </summary>
Public Class fclsSelection
#Region "Data"
    Private Pack As Integer
    ''' <summary>
    ''' Shared campaign helper used here for time strings, number suffixes, class names and name
    ''' cleanup.
    ''' </summary>
    Private L As DorveTo.CampLib = New DorveTo.CampLib
    ''' <summary>
    ''' Set once FillNodes has re-asked for the side, so an empty result can trigger at most one
    ''' retry and rebuild per form instance.
    ''' </summary>
    Private blnFlightCheck As Boolean = False
#End Region

    Private Sub fclsSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "Selection: " & System.IO.Path.GetFileName(fclsMain.TeFile)
        SetToolTips()
        ' Package search stays disabled until FillNodes adds at least one flight node.
        btnFind.Enabled = False
        txtPackage.Enabled = False

        lblCurrTime.Text = "Current Time: " & L.GetTimeDay(fclsMain.CampaignTable(0).CurrentTime)
        ' A side of -1 means none has been chosen yet; the side dialog's result is stored back in
        ' fclsMain before anything is built.
        If fclsMain.Side = -1 Then
            Dim fclsSide As New fclsSide
            fclsSide.ShowDialog()
            fclsMain.Side = fclsSide.Side
            fclsSide.Dispose()
            GC.Collect()
        End If

        fclsMain.SelTeam = fclsMain.Side
        ' To avoid if we pick a team wit no flights in campaign
        If fclsMain.FlightNR = 0 Then
            fclsMain.SAMs()
            Me.Close()
        Else
            FillNodes()
        End If

        ' Well better to Expand for beginners?
        If fclsMain.AtoExp Then
            tvwSelection.ExpandAll()
            ' Selecting the first root needs at least one root node; with no named teams the tree
            ' is empty.
            If tvwSelection.Nodes.Count > 0 Then
                tvwSelection.SelectedNode = tvwSelection.Nodes(0)
            End If
        Else
            tvwSelection.CollapseAll()
        End If

    End Sub

#Region "Sets"
    Public Sub SetToolTips()
        ttpInfo.SetToolTip(btnAtoTargetList, "This will give you an list of all the targets currently being targeted." & vbNewLine & _
            "For infomation only!")
    End Sub
#End Region

#Region "Buttons"
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        ' IsNumeric screens the text before FindPackage converts it with CInt; txtPackage_KeyDown
        ' repeats the same check when Enter is pressed.
        If IsNumeric(txtPackage.Text) Then
            FindPackage()
        Else
            MessageBox.Show("This is not a correct Package number, try again")
            txtPackage.Focus()
        End If
    End Sub

    Private Sub btnExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpand.Click
        tvwSelection.ExpandAll()
        Dim CountryNR As Integer = 0
        ' Selects the first root, so at least one root node is expected. The expand choice is
        ' stored in fclsMain.AtoExp and reapplied on the next load.
        tvwSelection.SelectedNode = tvwSelection.Nodes(CountryNR)
        fclsMain.AtoExp = True
    End Sub
    Private Sub btnCollapseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseAll.Click
        tvwSelection.CollapseAll()
        fclsMain.AtoExp = False
    End Sub

    Private Sub btnAtoTargetList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtoTargetList.Click
        Dim fclsAtoTargetList As New fclsAtoTargetList
        fclsAtoTargetList.ShowDialog()

    End Sub

#End Region

#Region "Event"
    Private Sub tvwSelection_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwSelection.NodeMouseClick
        ' The node under the mouse is selected first, so the code below reads the clicked node
        ' rather than the previous selection.
        tvwSelection.SelectedNode = tvwSelection.GetNodeAt(e.X, e.Y)
        Dim flightNodeName As String = tvwSelection.SelectedNode.Name 'ID
        'Find Flight ID

        ' Is it only a flight node?
        If flightNodeName <> "" Then
            Dim FlightID As DorveTo.F4Structs.VU_ID
            ' Flight nodes are named "num/creator" in FillNodes, while country and package nodes
            ' keep an empty Name and are ignored. For "1234/5", IndexOf gives 4, Mid(s, 1, 4)
            ' yields "1234" and Mid(s, 6, ...) yields "5".
            Dim SlachPlace As Integer = flightNodeName.IndexOf("/")
            FlightID.num_ = CUInt(Mid(flightNodeName, 1, SlachPlace))
            FlightID.creator_ = CUInt(Mid(flightNodeName, SlachPlace + 2, flightNodeName.Length))
            fclsMain.SelFlightID = FlightID
            ' The selection is passed back only through these fclsMain fields: the parsed id and
            ' the flight's table index found from it.
            fclsMain.SelFlightNr = fclsMain.GetFlightNr(fclsMain.SelFlightID)

            ' Found a bug when selecting unhuman flight
            If Not fclsMain.cntDataCard.IsF16(fclsMain.GetFlightVehId(fclsMain.SelFlightNr)) Then
            End If
            'Close the selection window
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub txtPackage_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPackage.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            If IsNumeric(txtPackage.Text) Then
                FindPackage()
            Else
                MessageBox.Show("This is not a correct Package number, try again")
                txtPackage.Focus()
            End If
        End If
    End Sub

#End Region

#Region "Fill Nodes"

    Private Sub DebugIt()
        Dim i As Integer
        Dim PackNr As Integer
        Dim Uname As String
        Dim fid As String

        For i = 0 To fclsMain.PackageNR - 1
        Next
        Dim k As String = fclsMain.PackageTable(PackNr).campId
        For i = 0 To fclsMain.FlightNR - 1
            Uname = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(i).id))
            fid = "num " & fclsMain.FlightTable(i).package.num_ & " Creator " & fclsMain.FlightTable(i).package.creator_
        Next
    End Sub

    ''' <summary>
    ''' Builds the whole tree from fclsMain's tables and returns at once when UnitTable is Nothing.
    ''' It may clear the tree and call itself once, guarded by blnFlightCheck, when the chosen team
    ''' ends up with no flights.
    ''' </summary>
    Private Sub FillNodes()
        Dim UnitIndex As Integer
        Dim FlightIDName As String
        Dim CallName As String
        Dim Mission As String
        Dim FlightNode As String
        Dim CountryNr As Integer
        Dim PackNr As Integer
        Dim PackageName As String
        Dim Squad As UInteger
        Dim iAirbase As Integer
        Dim Vehicle As String
        Dim Squadron As String
        Dim SquadType As String
        Dim Airbase As String
        Dim NrOfAC As Integer

        If IsNothing(fclsMain.UnitTable) Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' Team 0 is skipped, and teams named "" or "nothing" get no root. Roots are later
        ' addressed as Nodes(CountryNr - 1), which matches only while every lower-numbered team
        ' has received a root.
        For CountryNr = 1 To fclsMain.TeamTable.Length - 1

            If Not (fclsMain.TeamBasicInfoTable(CountryNr).teamName = "") And Not fclsMain.TeamBasicInfoTable(CountryNr).teamName = "nothing" Then
                tvwSelection.Nodes.Add(fclsMain.TeamBasicInfoTable(CountryNr).teamName)
                Dim k As Integer = -1

                ' Only add nodes from the correct team
                If CountryNr = fclsMain.Side Then

                    ' Packages are filtered by owner team name, and only those with at least one
                    ' flight get a node; k is the index of the last package node added under this
                    ' root.
                    For i As Integer = 0 To fclsMain.PackageNR - 1
                        tvwSelection.SelectedNode = tvwSelection.Nodes(CountryNr - 1)
                        ' It has gone several trials and in the end every thing work.
                        ' This and what it will get. Nov 08 I will only include Flight that haves
                        ' Flight so we will do it at a ATO way.
                        ' At the end I filter out all such nodes with out any nodes
                        ' May 09
                        If fclsMain.GetTeamName(fclsMain.PackageTable(i).owner) = fclsMain.TeamBasicInfoTable(CountryNr).teamName Then

                            PackNr = fclsMain.GetPackageNr(fclsMain.PackageTable(i).id)
                            PackageName = fclsMain.PackageTable(PackNr).campId
                            If FlightInPackage(PackNr) Then
                                FlightNode = PackageString(PackNr)
                                tvwSelection.SelectedNode.Nodes.Add(FlightNode)
                                k = k + 1
                                UnitIndex = 0
                                For j As Integer = 0 To fclsMain.FlightNR - 1
                                    ' A flight belongs to the package only when both num_ and
                                    ' creator_ of its package id match, the same test
                                    ' FlightInPackage uses.
                                    If fclsMain.FlightTable(j).package.num_ = fclsMain.PackageTable(PackNr).id.num_ Then
                                        If fclsMain.FlightTable(j).package.creator_ = fclsMain.PackageTable(PackNr).id.creator_ Then
                                            ' A failure while building one flight's text drops
                                            ' just that flight. UnitIndex advances only after the
                                            ' node is added, so later flights still land at the
                                            ' right child index.
                                            Try 'CB is not in campaign
                                                ' Re-selects the current package node for each
                                                ' flight, because the previous flight left the
                                                ' selection on its own flight node.
                                                tvwSelection.SelectedNode = tvwSelection.Nodes(CountryNr - 1).Nodes(k)
                                                tvwSelection.SelectedNode.ForeColor = Color.White
                                                CallName = _
                                                fclsMain.CallsignTable(CInt(fclsMain.FlightTable(j).callsign_id)).Name & fclsMain.FlightTable(j).callsign_num
                                                Mission = fclsMain.GetMissionName(CInt(fclsMain.FlightTable(j).mission))
                                                Vehicle = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(j).id))
                                                Squad = CUInt(fclsMain.GetSquadNr(fclsMain.FlightTable(j).squadron))

                                                If Squad = ULong.MaxValue Then Continue For
                                                iAirbase = fclsMain.SquadInfoTable(Squad).nameId
                                                SquadType = fclsMain.GetSquadType(j)
                                                Squadron = iAirbase & fclsMain.GetNumExt(iAirbase) & " " & SquadType & " Squadron"
                                                Airbase = L.FixName(New String(fclsMain.SquadInfoTable(Squad).airbaseName))
                                                NrOfAC = fclsMain.GetNrOfAc(j)
                                                ' Flight text is the mission, the callsign name with
                                                ' its number, the aircraft count and vehicle, the
                                                ' quoted squadron, the airbase and the owner team
                                                ' name, separated by double spaces.
                                                FlightIDName = Mission & "  " & CallName & "  " & NrOfAC & "x " & Vehicle & "  " & """" & Squadron & """  " & Airbase & " " & _
                                                fclsMain.GetTeamName(fclsMain.FlightTable(j).owner)
                                                tvwSelection.SelectedNode.Nodes.Add(FlightIDName)
                                                ' The package's campaign id becomes the package
                                                ' node's Tag, which FindPackage compares against the
                                                ' typed number.
                                                tvwSelection.SelectedNode.Tag = PackageName
                                                UnitIndex = UnitIndex + 1
                                                btnFind.Enabled = True
                                                txtPackage.Enabled = True

                                                ' Add unik number to each flight to easy see if any has been updated
                                                tvwSelection.SelectedNode = tvwSelection.Nodes(CountryNr - 1).Nodes(k).Nodes(UnitIndex - 1)
                                                ' This Name is the only link from a clicked node
                                                ' back to its flight, and
                                                ' tvwSelection_NodeMouseClick parses it.
                                                tvwSelection.SelectedNode.Name = CStr(fclsMain.FlightTable(j).id.num_) & "/" & CStr(fclsMain.FlightTable(j).id.creator_)

                                                Dim blnF16 As Boolean = fclsMain.cntDataCard.IsF16(fclsMain.GetFlightVehId(fclsMain.GetFlightNr(fclsMain.FlightTable(j).id)))
                                                ' Print if not F16
                                                If Not blnF16 Then

                                                    ' Flights that IsF16 rejects are shown in light
                                                    ' gray, but they still carry a Name, so a click
                                                    ' still selects them.
                                                    tvwSelection.SelectedNode.ForeColor = Color.LightGray
                                                End If
                                            Catch ex As Exception

                                            End Try
                                        End If
                                    End If
                                Next j
                            End If
                        End If
                    Next i
                End If
            End If
        Next CountryNr

        tvwSelection.CollapseAll()
        Dim Cou As Integer = 0
        Dim nc As Integer = 0
        ' Finds the first root with any descendants, or stops at the last root; with no roots the
        ' loop does not run. Only when that last root is also empty and no retry has happened yet
        ' is the side asked for again and the tree rebuilt.
        Do Until tvwSelection.Nodes.Count = 0
            nc = tvwSelection.Nodes.Item(Cou).GetNodeCount(True)
            If (nc <> 0) OrElse Cou = tvwSelection.Nodes.Count - 1 Then
                tvwSelection.SelectedNode = tvwSelection.Nodes.Item(Cou)
                If Not blnFlightCheck Then
                    If tvwSelection.SelectedNode.Nodes.Count = 0 Then
                        blnFlightCheck = True
                        Dim fclsSide As New fclsSide
                        fclsSide.ShowDialog()
                        fclsMain.Side = fclsSide.Side
                        fclsSide.Dispose()
                        GC.Collect()
                        tvwSelection.Nodes.Clear()
                        ' The recursive call sees blnFlightCheck already set, so it cannot prompt
                        ' again.
                        FillNodes()
                    End If
                End If
                Exit Do
            End If
            Cou += 1
        Loop
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Scans every flight and reports whether any has a package id equal, in both num_ and
    ''' creator_, to the package at PackageNr; an empty flight table gives False.
    ''' </summary>
    Private Function FlightInPackage(ByVal PackageNr As Integer) As Boolean
        Dim i As Integer
        Dim Flag As Boolean = False

        For i = 0 To fclsMain.FlightNR - 1
            If fclsMain.FlightTable(i).package.num_ = fclsMain.PackageTable(PackageNr).id.num_ Then
                If fclsMain.FlightTable(i).package.creator_ = fclsMain.PackageTable(PackageNr).id.creator_ Then
                    Flag = True
                End If
            End If
        Next
        Return Flag
    End Function

    ''' <summary>
    ''' Returns the index of the first flight whose package num_ matches, or -1 when FlightInPackage
    ''' finds none; the scan compares only num_.
    ''' </summary>
    Private Function GetFirstFlight(ByVal PackageNr As Integer) As Integer
        Dim i As Integer
        If FlightInPackage(PackageNr) Then
            For i = 0 To fclsMain.FlightTable.Count - 1
                If fclsMain.FlightTable(i).package.num_ = fclsMain.PackageTable(PackageNr).id.num_ Then
                    Return i
                End If
            Next
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Looks the typed number up among the package nodes of the first root that has children,
    ''' comparing it with each node's Tag. It then selects that package and brings its first flight
    ''' into view.
    ''' </summary>
    Private Sub FindPackage()
        Dim blnPackage As Boolean = False
        Dim FlightToFind As String = ""
        Dim TotNoN As Integer
        Dim PackageNr As Integer = CInt(txtPackage.Text)
        Dim PackNr As Integer
        SetCountry()
        ' SetCountry has just changed SelectedNode, so these are package nodes rather than
        ' whatever the user had selected.
        TotNoN = tvwSelection.SelectedNode.Nodes.Count
        With tvwSelection.SelectedNode.Nodes
            For i As Integer = 0 To TotNoN - 1
                FlightToFind = .Item(i).Text
                PackNr = CInt(DirectCast(.Item(i).Tag, String))
                If PackageNr = PackNr Then
                    blnPackage = True
                    Exit For
                End If
            Next
        End With

        ' The second pass finds the package node again by its text; if two packages have the same
        ' text, the first one wins.
        If blnPackage Then
            For i As Integer = 0 To TotNoN - 1
                If tvwSelection.SelectedNode.Nodes(i).Text = FlightToFind Then
                    tvwSelection.SelectedNode = tvwSelection.SelectedNode.Nodes(i)
                    ' EnsureVisible on the package's first flight expands the package and scrolls
                    ' it into view.
                    tvwSelection.SelectedNode.Nodes(0).EnsureVisible()
                    Exit For
                End If
            Next
        Else
            MessageBox.Show("Package: " & PackageNr & " not found in this country." & vbNewLine & "Select the correct country and try again.")
        End If
    End Sub

    ''' <summary>
    ''' Selects the first root that has children. When no root has any, each iteration has selected
    ''' its own root, so the last root stays selected.
    ''' </summary>
    Private Sub SetCountry()
        Dim CountryNode As TreeNode
        Dim Country As String
        For Each CountryNode In tvwSelection.Nodes
            tvwSelection.SelectedNode = CountryNode
            Country = tvwSelection.SelectedNode.Text
            If CountryNode.Nodes.Count > 0 Then
                tvwSelection.SelectedNode = CountryNode
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a package node's text: the package id, mission name and takeoff time in rough
    ''' columns, followed by the target. Columns come from measuring the text in lblPackageName and
    ''' padding with dots. The loop adds numbersigns + 1 dots at about 3 pixels each, so a 45-pixel
    ''' label gives CInt(45 / 3) = 15, which means 16 dots before the mission name. A label already
    ''' past 90 pixels adds none.
    ''' </summary>
    Private Function PackageString(ByVal PackNr As Integer) As String
        Dim PackageName As String = ""
        Dim PID As String
        Dim PackageNameI As String
        Dim numbersigns As Integer
        Dim SizeTextNr As Integer
        Dim FirstFlight As Integer
        Dim Mission As Integer
        Dim MissionName As String
        Dim TimeString As String

        PID = fclsMain.PackageTable(PackNr).campId
        ' GetImportantFlight picks the flight that describes the package; its mission and first
        ' waypoint departure supply the mission and takeoff parts.
        FirstFlight = fclsMain.GetImportantFlight(PackNr)
        Mission = fclsMain.FlightTable(FirstFlight).mission
        MissionName = fclsMain.GetMissionName(Mission)
        TimeString = "Takeoff: " & L.GetTime(fclsMain.FlightTable(FirstFlight).waypoints(0).Depart)
        Dim iAirbase As Integer
        Dim Unitid As New DorveTo.F4Structs.VU_ID
        ' Only num_ of the target id is filled from mission_target, and creator_ keeps its
        ' default. The id is tried first as an objective, then as a unit.
        Unitid.num_ = CUInt(CInt(fclsMain.FlightTable(FirstFlight).mission_target))
        Dim ObjNr As Integer
        Dim UnitNr As Integer
        Dim Unitname As String
        Dim strClassName As String
        Dim Unit As String
        Dim classTableEntryNr As Integer
        Dim UnitDataEntrryNr As Integer

        PackageNameI = "Package " & PID & "..."
        lblPackageName.Text = PackageNameI
        PackageName = PackageNameI
        SizeTextNr = lblPackageName.Width
        numbersigns = CInt((90 - SizeTextNr) / 3)
        For i As Integer = 0 To numbersigns
            PackageName += "."
        Next
        PackageName += MissionName + "..."
        lblPackageName.Text = PackageName
        SizeTextNr = lblPackageName.Width
        ' The second column stop is at 165 pixels for the takeoff time, measured again after the
        ' mission name was added.
        numbersigns = CInt((165 - SizeTextNr) / 3)
        For i As Integer = 0 To numbersigns
            PackageName += "."
        Next
        PackageName += TimeString

        ObjNr = fclsMain.GetObjNr(Unitid)
        UnitNr = fclsMain.GetUnitNrinUnitFile(Unitid)

        If ObjNr <> -1 Then
            Unit = "...Target: " & fclsMain.GetObjTName(Unitid)
        ElseIf UnitNr <> -1 Then
            iAirbase = fclsMain.UnitTable(UnitNr).name_id
            Unitname = iAirbase & L.GetNumExt(iAirbase)
            ' The class table index is the unit's entity type minus 100. Its class info bytes give
            ' the type name, and its dataType picks the unit data entry holding the unit's name.
            classTableEntryNr = fclsMain.UnitTable(UnitNr).entityType - 100
            strClassName = L.TypeToString(fclsMain.classTableEntries(classTableEntryNr).vuClassData.classInfo_(0), fclsMain.classTableEntries(classTableEntryNr).vuClassData.classInfo_(1), fclsMain.classTableEntries(classTableEntryNr).vuClassData.classInfo_(2))

            UnitDataEntrryNr = fclsMain.classTableEntries(classTableEntryNr).dataType
            ' The cleaned unit name is stored in the form's Name property and read back on the
            ' next line.
            Me.Name = L.FixName(New String(fclsMain.UnitDataEntries(UnitDataEntrryNr).Name))

            Unit = "...Target: " & Unitname & " " & Me.Name & " " & strClassName

        Else
            ' Neither an objective nor a unit was found, so the package text ends after the
            ' takeoff time.
            Unit = ""
        End If

        PackageName += Unit

        Return PackageName
    End Function
#End Region

End Class
