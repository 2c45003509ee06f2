' Prints the active data or coordination card, saves DTC (data transfer cartridge) files, and
' looks up campaign objectives for the main form. Printing runs in this order: PrintDialog or
' PrintPreview creates pdoc if needed, PageSetup puts margins and landscape onto it, and
' pdoc_PrintPage scales the card bitmap chosen by CurrentCard to fit the page. SaveCallsign_DTC
' writes the callsign file and, for newer builds in a non-TE context, copies its flight data into
' the mission and calls SaveTE_DTC, which calls CreateMissionIni. The lookup functions search
' ObjectiveTable, ObjectiveDeltaTable and related form tables by ID, and return -1 or a
' placeholder name when nothing matches.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports LzssManaged

Partial Public Class fclsMain
    Inherits Form

#Region "-- Define Munition --"

    ''' <summary>
    ''' Hides every other panel and re-enables every toolstrip button except tsbMunition before the
    ''' early-exit check, so the panels are hidden even when the Munition view is already selected.
    ''' </summary>
    Private Sub Munition()
        grpMap.Visible = False
        cntPopUp.Visible = False ' Make sure no other controls are hiding the Steerpoints
        cntHADB.Visible = False
        cntTOSS.Visible = False
        cntDTC.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True 'Enable all toolstrip buttons
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True

        ' strSelectionFlag records the current view, so a second click does nothing more;
        ' tsbMunition stays disabled while its panel is shown.
        If strSelectionFlag = "Munition" Then Exit Sub
        Try
            strSelectionFlag = "Munition"
            tsbMunition.Enabled = False
            cntMunition.Visible = True 'Lets show the Munition
            cntMunition.BringToFront()

        Catch ex As Exception
            MessageBox.Show("An error with showing the Munition! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "-- Printing --"

    ''' <summary>
    ''' Create and opens the print dialog
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrintDialog()
        ' pdoc is created on first use and then reused, so page settings applied by PageSetup
        ' carry over between print jobs.
        If pdoc Is Nothing Then pdoc = New PrintDocument
        Dim pdialog As New PrintDialog()
        pdialog.UseEXDialog = True 'For vista this should be set
        pdialog.Document = pdoc

        If pdialog.ShowDialog() = DialogResult.OK Then
            Try
                ' PageSetup runs only after the user confirms, and before Print, so the margins
                ' and landscape setting are in place when Print raises pdoc_PrintPage.
                PageSetup()
                pdoc.Print()
            Catch ex As Exception
                MessageBox.Show("Unable to print: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Create and opens the print preview dialog
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrintPreview()
        If pdoc Is Nothing Then pdoc = New PrintDocument
        Dim ppDialog As New PrintPreviewDialog()
        Try
            ' PageSetup must run before the preview renders, because the preview draws pages
            ' through the same pdoc_PrintPage handler.
            PageSetup()
            ppDialog.UseAntiAlias = True
            ppDialog.Document = pdoc
            ppDialog.WindowState = FormWindowState.Maximized
            ppDialog.ShowIcon = False
            ppDialog.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("An error occurred while trying to load the document for Print Preview. Make sure you currently have access to a printer. A printer must be connected and accessible for Print Preview to work.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Sets initial page properties for a document to be printed and lists all installed printers
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PageSetup()
        ' The installed-printer loop only assigns each name to a local PrinterSettings, and the
        ' MinMargins values read below are held in locals; the page settings come only from the
        ' With block.
        Dim prt As New PrinterSettings
        'Get list of installed printers
        For Each strPrinter As String In PrinterSettings.InstalledPrinters
            prt.PrinterName = strPrinter
            If prt.IsDefaultPrinter Then
            End If
        Next strPrinter

        'Avoid cutting a bite off the page
        Dim Left As Integer
        Dim Right As Integer
        Dim Bottom As Integer
        Dim Top As Integer

        ' Visualize and adjust settings
        With PageSetupDialog
            Bottom = .MinMargins.Bottom
            Top = .MinMargins.Top
            Left = .MinMargins.Left
            Right = .MinMargins.Right

            ' Document has to be assigned first: PageSetupDialog then exposes the document's
            ' DefaultPageSettings through PageSettings, so the margin and landscape changes below
            ' land on pdoc, where pdoc_PrintPage reads them.
            .Document = pdoc
            ' Margins are in hundredths of an inch, so 20 gives a 0.2 inch border on each side.
            .PageSettings.Margins.Left = 20
            .PageSettings.Margins.Top = 20
            .PageSettings.Margins.Right = 20
            .PageSettings.Margins.Bottom = 20
            .PageSettings.Landscape = True
        End With
    End Sub

    ''' <summary>
    ''' Adjust image size and print this
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        Dim objBitmap As Bitmap
        Dim objHeightCalc As Single
        Dim objWidthCalc As Single
        Dim objGraphics As Graphics
        Dim objGraphics2 As Graphics
        Dim printX As Integer
        Dim contentWidth As Integer
        Dim contentHeight As Integer
        Dim marginLeft As Integer
        Dim marginRight As Integer
        Dim marginTop As Integer
        Dim marginBottom As Integer

        With pdoc.DefaultPageSettings
            ' The usable area is the paper size minus the margins. On Letter with 20 margins that
            ' is 850-40 = 810 wide and 1100-40 = 1060 high.
            contentHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            contentWidth = .PaperSize.Width - .Margins.Left - .Margins.Right

            With e.MarginBounds
                marginLeft = .Left
                marginRight = .Right
                marginTop = .Top
                marginBottom = .Bottom
            End With
        End With

        ' PaperSize always gives portrait dimensions, so in landscape the two values are swapped.
        ' The Letter example becomes 1060 wide and 810 high.
        If pdoc.DefaultPageSettings.Landscape = True Then
            Dim tempSize As Integer

            tempSize = contentHeight
            contentHeight = contentWidth
            contentWidth = tempSize
        End If

        Dim currentPaperHeight As Integer = Me.pdoc.DefaultPageSettings.PaperSize.Height

        ' Paper heights are in hundredths of an inch: 1100 is 11 in (Letter) and 1169 is 11.69 in
        ' (A4). Any other size leaves strPaperName as it was.
        Select Case currentPaperHeight
            Case 1100
                strPaperName = "Letter"
            Case 1169
                strPaperName = "A4"
        End Select

        'Declare maximum size
        Dim maxPrintRectangle As New RectangleF(marginLeft, marginTop, contentWidth, contentHeight)

        'Store image temporarily
        Dim mapSize As Bitmap

        'Decide which card that is active
        If CurrentCard = eCurrentCard.DataCard Then
            ' CreateJpgData and CreateJpgComm both render from cntDataCard; only the data and
            ' coordination cards produce an image, and the Munition and other cards leave the
            ' handler without drawing.
            mapSize = Me.cntDataCard.CreateJpgData()
        ElseIf CurrentCard = eCurrentCard.CoordinationCard Then
            mapSize = Me.cntDataCard.CreateJpgComm()
        ElseIf CurrentCard = eCurrentCard.Munition Then
            mapSize = Nothing
            Exit Sub
        Else
            mapSize = Nothing
            Exit Sub
        End If

        'Standards for stretching
        objHeightCalc = CSng(contentHeight / mapSize.Height)
        objWidthCalc = CSng(contentWidth / mapSize.Width)

        Dim PageRatio As Single

        'Is width longer than height
        If objHeightCalc > objWidthCalc Then
            PageRatio = objWidthCalc
        Else
            PageRatio = objHeightCalc
        End If

        'Stretching to sizes
        objBitmap = New Bitmap(CInt(CSng(mapSize.Width * PageRatio)), CInt(CSng(mapSize.Height * PageRatio)))

        'Sets objGraphics object
        objGraphics2 = Graphics.FromImage(objBitmap)

        'Draws the image on objGraphics object
        objGraphics2.DrawImage(mapSize, 0, 0, objBitmap.Width + 1, objBitmap.Height + 1)

        ' The image is centred horizontally within the content width and placed 2 units from the
        ' top; in the example, (1060-1060)/2 gives printX 0.
        printX = CInt((contentWidth - objBitmap.Width) / 2)

        objGraphics = e.Graphics
        objGraphics.DrawImage(objBitmap, printX, 2)

        'Remove the graphics from memory
        objGraphics.Dispose()
        objGraphics2.Dispose()
        objBitmap.Dispose()
        mapSize.Dispose()
        'Finds out if it's the last page
        e.HasMorePages = False
    End Sub

#End Region

#Region "-- Aircraft Design File Saving --"

    ''' <summary>
    ''' Message only controls the final confirmation box. Every section of the callsign file is
    ''' written to strCallsignFile, one call per section.
    ''' </summary>
    Public Sub SaveCallsign_DTC(ByVal Message As Boolean)
        Dim saveCallsignDTC As New clsSaveDTC

        Me.Cursor = Cursors.WaitCursor

        'Flight Data
        saveCallsignDTC.SaveCallsign_STPT(strCallsignFile)
        saveCallsignDTC.SaveCallsign_PPT(strCallsignFile)
        saveCallsignDTC.SaveCallsign_Line(strCallsignFile)
        saveCallsignDTC.SaveCallsign_WpnTarget(strCallsignFile)
        ' The open steerpoint and Harpoon steerpoint sections are only written for builds above
        ' 14300; the mission save in CreateMissionIni uses the same gate.
        If Build > 14300 Then
            saveCallsignDTC.SaveCallsign_OpenSTPT(strCallsignFile)
            saveCallsignDTC.SaveCallsign_HarpoonSTPT(strCallsignFile)
        End If
        saveCallsignDTC.SaveCallsign_EWS(strCallsignFile)
        saveCallsignDTC.SaveCallsign_MFD(strCallsignFile)
        saveCallsignDTC.SaveCallsign_Bullseye(strCallsignFile)
        saveCallsignDTC.SaveCallsign_Radio(strCallsignFile)
        saveCallsignDTC.SaveCallsign_Comm(strCallsignFile)
        saveCallsignDTC.SaveCallsign_NavOffsets(strCallsignFile)
        saveCallsignDTC.SaveCallsign_HUD(strCallsignFile)
        saveCallsignDTC.SaveCallsign_ICP(strCallsignFile)
        saveCallsignDTC.SaveCallsign_View(strCallsignFile)
        saveCallsignDTC.SaveCallsign_OTW(strCallsignFile)
        saveCallsignDTC.SaveCallsign_Weapons(strCallsignFile)
        saveCallsignDTC.SaveCallsign_Laser(strCallsignFile)
        saveCallsignDTC.SaveCallsign_AIM(strCallsignFile)
        saveCallsignDTC.SaveCallsign_AGM(strCallsignFile)
        saveCallsignDTC.SaveCallsign_AGB(strCallsignFile)
        saveCallsignDTC.SaveCallsign_SnsrPwr(strCallsignFile)
        saveCallsignDTC.SaveCallsign_IntLight(strCallsignFile)

        ' The callsign flags are set before Check_DTC so that the DTC panel's status check sees
        ' the callsign file as saved and loaded.
        cntDTC.blnCallsignSaved = True
        cntDTC.blnCallsignDtcLoaded = True
        cntDTC.Check_DTC()

        ' For builds above 13300 with CamTeTrn at 0, the callsign's steerpoints, lines and
        ' pre-planned threats (plus open and Harpoon points on builds above 14300) are copied into
        ' the mission data. The mission file is then saved too.
        If Build > 13300 AndAlso CamTeTrn = 0 Then
            cntDTC.CopySTPTCtoM()
            cntDTC.CopyLinesCtoM()
            cntDTC.CopyPPTCtoM()
            If Build > 14300 Then
                cntDTC.CopyOpenCtoM()
                cntDTC.CopyHpnCtoM()
            End If
            ' When the first campaign entry has a SaveFile, the mission path becomes campaigndir
            ' plus that name plus ".ini"; otherwise the current strMissionFile is kept.
            If Not IsNothing(CampaignTable(0).SaveFile) Then
                strMissionFile = campaigndir & CampaignTable(0).SaveFile & ".ini"
            End If
            ' CStr(False) yields "False", which SaveTE_DTC treats as "save without a message box".
            Call SaveTE_DTC(CStr(False))
        End If

        Me.Cursor = Cursors.Arrow

        If Message Then
            MessageBox.Show(strCallsignFile & " saved.", "Message", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Writes the mission-specific sections to fName, starting with the title. Open and Harpoon
    ''' steerpoints are included only for builds above 14300.
    ''' </summary>
    Public Sub CreateMissionIni(ByVal fName As String)
        Dim saveMissionDTC As New clsSaveDTC

        Me.Cursor = Cursors.WaitCursor
        'Mission specific data
        saveMissionDTC.SaveMission_Title(fName)
        saveMissionDTC.SaveMission_STPT(fName)
        saveMissionDTC.SaveMission_PPT(fName)
        saveMissionDTC.SaveMission_Line(fName)
        If Build > 14300 Then
            saveMissionDTC.SaveMission_OpenSTPT(fName)
            saveMissionDTC.SaveMission_HarpoonSTPT(fName)
        End If
        saveMissionDTC.SaveMission_WpnTarget(fName)

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Message is a string selector: "True", "Backup" and "Both" each show a different
    ''' confirmation, and "False" or any other value shows none. Every exit path restores the arrow
    ''' cursor.
    ''' </summary>
    Public Sub SaveTE_DTC(ByVal Message As String)
        If blnVersion = False Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' Without an installed theater the mission file is not written at all, and the user is
        ' told it was not moved.
        If blnTheaterInstalled = False Then
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("Theater not installed or not found in Falcon!" & ControlChars.NewLine & cntDataCard.lblMission.Text & ".ini" & " not moved to Falcon.", "Caution", MessageBoxButtons.OK)
            Exit Sub
        End If
        'Since DTC saving is mandatory, we check here so it's there
        If cntDTC.blnMissionDtcLoaded = False Then
            If cntDataCard.blnCampaign = False Then
                If cntDataCard.lblMission.Text <> "" Then
                    strMissionFile = campaigndir & cntDataCard.lblMission.Text & ".ini"
                Else
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
            Else
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
        Else
            Dim fExists As Boolean = File.Exists(strMissionFile)
        End If

        Try
            'Create a Mission .ini file and save to disk!
            CreateMissionIni(strMissionFile)
            strMissionName = Path.GetFileName(strMissionFile)
            Call cntDTC.GetTEFile(strMissionFile, False)
            cntDTC.lblTESaved.Visible = True
            cntDTC.blnMissionSaved = True
            cntDTC.blnMissionDtcLoaded = True
            cntDTC.Check_DTC()

            If Message = "True" Then
                Me.Cursor = Cursors.Arrow
                MessageBox.Show(Path.GetFileName(strMissionFile) & " file saved", "Message", MessageBoxButtons.OK)
            ElseIf Message = "False" Then
                'Just continue
            ElseIf Message = "Backup" Then
                Me.Cursor = Cursors.Arrow
                MessageBox.Show(Path.GetFileName(strMissionFile) & " saved to Falcon in:" & ControlChars.NewLine & campaigndir, "Message", MessageBoxButtons.OK)
            ElseIf Message = "Both" Then
                Me.Cursor = Cursors.Arrow
                MessageBox.Show(strUserName & ".ini" & ControlChars.NewLine & strMissionName & _
                      ControlChars.NewLine & ControlChars.NewLine & "files saved", "Message", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("File: " & strMissionFile & ControlChars.NewLine _
                & "could not be created or written to." & ControlChars.NewLine _
                & "Please verify that the fName is correct, and that you have write permissions for the desired directory." & ControlChars.NewLine & ControlChars.NewLine _
                & "Exception: " & ex.Message)
            ' On any write failure the saved label is hidden and the mission flags are left
            ' unchanged.
            cntDTC.lblTESaved.Visible = False
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "-- Get Function --"
    ''' <summary>
    ''' Linear search for the first FeatureEntryDataTable entry whose Index equals CT. When nothing
    ''' matches, 0 is returned, the same result as a match at index 0.
    ''' </summary>
    Public Function GetFedNr(ByVal CT As Integer) As Integer
        Dim n As Integer = 0
        For i As Integer = 0 To FeatureEntryDataTable.Length - 1
            If FeatureEntryDataTable(i).Index = CT Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' Returns the ObjectiveTable index whose id.num_ equals ID, or -1 if none does.
    ''' </summary>
    Public Function GetObjNr(ByVal ID As Integer) As Integer
        Dim n As Integer = -1

        For i As Integer = 0 To ObjectiveTable.Length - 1
            If ObjectiveTable(i).id.num_ = ID Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' Matches only num_, not creator_. A Nothing table returns -1 instead of being searched.
    ''' </summary>
    Public Function GetObjNr(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Dim n As Integer = -1

        If IsNothing(ObjectiveTable) Then Return n

        For i As Integer = 0 To ObjectiveTable.Length - 1
            If ObjectiveTable(i).id.num_ = ID.num_ Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' Searches by campId, but returns -1 as soon as it reaches a Nothing slot, so entries after
    ''' the first empty slot are never examined.
    ''' </summary>
    Public Function GetObjNrFromCampId(ByVal CampId As Integer) As Integer
        Dim n As Integer = -1

        For i As Integer = 0 To ObjectiveTable.Length - 1
            If IsNothing(ObjectiveTable(i)) Then Return n
            If ObjectiveTable(i).campId = CampId Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' Matches on both num_ and creator_, and returns the entity type minus 100, which the lookups
    ''' here use as the index into classTableEntries. For example, entityType 250 gives class 150;
    ''' no match gives -1.
    ''' </summary>
    Public Function GetObjCt(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Dim n As Integer = -1

        For i As Integer = 0 To ObjectiveTable.Length - 1
            If ID.num_ = CType(ObjectiveTable(i), DorveTo.CampaignBase).id.num_ AndAlso _
                    ID.creator_ = CType(ObjectiveTable(i), DorveTo.CampaignBase).id.creator_ Then
                n = CType(ObjectiveTable(i), DorveTo.CampaignBase).entityType - 100
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' Obj is an ObjectiveTable index. The result is False when no flight is selected, and
    ''' otherwise depends on the stance of the flight's team toward the objective's current owner.
    ''' </summary>
    Public Function CheckOwnSideObj(ByVal Obj As Integer) As Boolean
        If SelFlightNr = -1 Then Return False
        Dim SideObj As Byte
        Dim Own As Boolean = False
        Dim OwnSide As Byte = FlightTable(SelFlightNr).owner
        SideObj = GetObjCurrentOwner(ObjectiveTable(Obj).id)

        'Set flight attitude
        Dim JointAttitude As Byte
        ' An out-of-range team or owner falls back to stance 0, which is then classified by the
        ' same test below.
        Try
            JointAttitude = TeamTable(OwnSide).stance(SideObj)
        Catch ex As Exception
            JointAttitude = 0
        End Try

        'Figure out if neutral or enemy
        If JointAttitude = eStances.Enemy Or JointAttitude = eStances.Hostile Or JointAttitude = eStances.Excluded Then
            Own = False
        Else
            Own = True
        End If

        Return Own
    End Function

    ''' <summary>
    ''' A delta record, if present, holds the objective's updated owner and takes priority over the
    ''' owner stored in ObjectiveTable.
    ''' </summary>
    Public Function GetObjCurrentOwner(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Dim DeltaNr As Integer
        Dim OwnerNr As Integer = GetObjNr(ID)

        DeltaNr = GetObjDeltaNr(CType(ObjectiveTable(OwnerNr), DorveTo.CampaignBase).id)
        If DeltaNr <> -1 Then
            Return ObjectiveDeltaTable(DeltaNr).owner
        Else
            Return CType(ObjectiveTable(OwnerNr), DorveTo.CampaignBase).owner
        End If
    End Function

    Public Function GetObjDeltaNr(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Dim n As Integer = -1

        ' ObjNr here is the form-level value; when it is 0 no delta search is done and -1 is
        ' returned.
        If ObjNr = 0 Then Return n

        For i As Integer = 0 To ObjectiveDeltaTable.Length - 1
            If ObjectiveDeltaTable(i).id.num_ = ID.num_ AndAlso _
                    ObjectiveDeltaTable(i).id.creator_ = ID.creator_ Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' The name comes from ObjectsText through the objective's nameId. When the ID is not an
    ''' objective, a fallback derives a generic name from the matching unit's data.
    ''' </summary>
    Public Function GetObjName(ByVal ID As DorveTo.F4Structs.VU_ID) As String
        Dim Name As String = ""
        Dim DataType As Integer = 0

        Dim ObjNr As Integer = GetObjNr(ID)
        ' A zero ID number returns an empty string; this check runs after the GetObjNr lookup.
        If ID.num_ = Nothing Then Return Name

        If ObjNr = -1 Then
            Dim UnitNr As Integer = GetUnitNrinUnitFile(ID)
            'Now we have to find a city from the type
            If UnitNr = -1 Then Return "Nowhere"
            ' Unit fallback: the unit's class gives a UnitDataEntries record, and its Fuel value
            ' plus 100 is treated as an objective entity type. The scan keeps the last objective
            ' with that type, not the first.
            Dim CT As Integer = CType(UnitTable(UnitNr), DorveTo.CampaignBase).entityType - 100
            Dim dT As Integer = classTableEntries(CT).dataType
            Dim AreaType As Integer = CInt(UnitDataEntries(dT).Fuel + 100)
            For e As Integer = 0 To ObjectiveTable.Length - 1
                If AreaType = CType(ObjectiveTable(e), DorveTo.CampaignBase).entityType Then
                    ObjNr = e
                End If
            Next e

            If ObjNr = -1 Then Return "Nowhere"
            CT = CType(ObjectiveTable(ObjNr), DorveTo.CampaignBase).entityType - 100
            DataType = classTableEntries(CT).dataType
            ' The generic name is the character array of the class's ObjectDataEntries record. If
            ' DataType is out of range, the code falls through to the nameId lookup on the matched
            ' objective.
            If DataType < ObjectDataEntries.Length Then
                Name = New String(ObjectDataEntries(DataType).Name)
                Return Name
            End If
        End If
        ' nameId 0 means no own name ("Nowhere"). A nameId beyond ObjectsText gives an empty
        ' string.
        If ObjectiveTable(ObjNr).nameId = 0 Then Return "Nowhere"
        If ObjectiveTable(ObjNr).nameId <= (ObjectsText.Length - 1) Then
            Name = ObjectsText(ObjectiveTable(ObjNr).nameId)
        Else
            Name = ""
        End If

        Return Name
    End Function
    ''' <summary>
    ''' Builds a display name, using the objective's own text when it has one. Otherwise the parent
    ''' objective's name is used and a type word such as "Airbase" is appended, unless the name
    ''' already suggests that type.
    ''' </summary>
    Public Function GetObjTName(ByVal ID As DorveTo.F4Structs.VU_ID) As String
        Dim objCtype As Integer
        Dim stNameObj As String = ""

        Dim nON As Integer
        Dim nONParent As Integer = 0
        Dim Obj As Integer = GetObjNr(ID)
        If Obj <> -1 Then
            nON = ObjectiveTable(Obj).nameId
        Else
            nON = -1
        End If
        ' nON is -1 only when the ID is not an objective. The carrier lookup then uses the
        ' selected flight's first waypoint target rather than ID, and returns that class's generic
        ' name.
        If nON = -1 Then
            If Obj = -1 Then
                Obj = GetCarrierObjNr(CType(FlightTable(SelFlightNr), DorveTo.Unit).waypoints(0).TargetID)
                If Obj = -1 Then Return "Nowhere"
                objCtype = CType(ObjectiveTable(Obj), DorveTo.CampaignBase).entityType - 100
                Dim dT As Integer = classTableEntries(objCtype).dataType
                If dT < ObjectDataEntries.Length Then
                    stNameObj = New String(ObjectDataEntries(dT).Name)
                    Return stNameObj
                End If
            Else
                nON = ObjectiveTable(Obj).nameId
            End If
        End If
        ' nameId 0 marks an objective named through its parent; if the parent cannot be found, the
        ' numeric ID is used as the name.
        If nON = 0 Then
            If Obj = -1 Then Return "Nowhere"
            nONParent = GetObjNr(ObjectiveTable(Obj).parent)
            If nONParent <> -1 Then
                If ObjectiveTable(nONParent).nameId < ObjectsText.Length Then
                    stNameObj = ObjectsText(ObjectiveTable(nONParent).nameId)
                Else
                    MessageBox.Show("Could not find Objective name." & ControlChars.NewLine & _
                        "Objective nr: " & Obj & ControlChars.NewLine & _
                        "NameId is larger than text table." & ControlChars.NewLine & _
                        "NameId: " & ObjectiveTable(nONParent).nameId, _
                        "Caution", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                stNameObj = CType(ObjectiveTable(Obj), DorveTo.CampaignBase).id.num_
            End If
        Else
            If Not IsNothing(ObjectsText) Then
                If nON < ObjectsText.Length Then
                    stNameObj = ObjectsText(nON)
                Else
                    stNameObj = ID.num_
                End If
            Else
                stNameObj = ID.num_
            End If
            Return stNameObj
        End If

        ' The type word comes from TypeToString on L, called with the class's first three
        ' classInfo_ bytes. A non-positive class or any failure gives "0", which is turned into an
        ' empty string.
        objCtype = CType(ObjectiveTable(Obj), DorveTo.CampaignBase).entityType - 100
        Dim Type As String
        Try
            If objCtype > 0 Then
                Type = L.TypeToString(CType(classTableEntries(objCtype).vuClassData.classInfo_(0), Byte), _
                                                    CType(classTableEntries(objCtype).vuClassData.classInfo_(1), Byte), _
                                                    CType(classTableEntries(objCtype).vuClassData.classInfo_(2), Byte))
            Else
                Type = "0"
            End If
        Catch ex As Exception
            Type = "0"
        End Try
        If Type = "0" Then
            Type = ""
        End If
        Dim TargetType As String = Type

        ' Each branch skips the suffix when the name already contains a word implying that type.
        ' For example, "Kunsan" with type Airbase becomes "Kunsan Airbase", while "Kunsan
        ' Airstrip" is left as it is. InStr compares case-sensitively here, hence both "Strip" and
        ' "strip".
        If TargetType = "Airbase" Then
            If InStr(stNameObj, "Airbase") > 0 Or InStr(stNameObj, "Airstrip") > 0 Or _
                InStr(stNameObj, "International") > 0 Or InStr(stNameObj, "Carrier") > 0 Then
                'Don't combine
            Else
                stNameObj = stNameObj & " " & TargetType
            End If
        ElseIf TargetType = "AirStrip" Then
            If InStr(stNameObj, "Strip") > 0 Or InStr(stNameObj, "strip") > 0 Or _
                InStr(stNameObj, "Airfield") > 0 Then
                'Don't combine
            Else
                stNameObj = stNameObj & " " & TargetType
            End If
        ElseIf TargetType = "ArmyBase" Then
            If InStr(stNameObj, "Camp") > 0 Or InStr(stNameObj, "Base") > 0 Or _
                InStr(stNameObj, "base") > 0 Then
                'Don't combine
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Beach" Then
            If InStr(stNameObj, "Range") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Bridge" Then
            If InStr(stNameObj, "Patrol") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Border" Then
            If InStr(stNameObj, "Border") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Chemical" Then
            If InStr(stNameObj, "Chemical") > 0 Then
            Else
                ' Chemical is the only type that adds a third word, so "Anju" becomes "Anju
                ' Chemical Plant".
                stNameObj = stNameObj & " " & TargetType & " Plant"
            End If

        ElseIf TargetType = "City" Then
            If InStr(stNameObj, "City") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Com Control" Then
            If InStr(stNameObj, "Command") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Depot" Then
            If InStr(stNameObj, "Depot") > 0 Or InStr(stNameObj, "Storage") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Factory" Then
            If InStr(stNameObj, "Factory") > 0 Or InStr(stNameObj, "Mill") > 0 Or _
                InStr(stNameObj, "Plant") > 0 Or InStr(stNameObj, "Works") > 0 Or _
                InStr(stNameObj, "Center") > 0 Or InStr(stNameObj, "Co.") > 0 Or _
                InStr(stNameObj, "Company") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Port" Then
            If InStr(stNameObj, "Naval") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "PowerPlant" Then
            If InStr(stNameObj, "Plant") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Radar" Then
            If InStr(stNameObj, "Station") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Radio Tower" Then
            If InStr(stNameObj, "Signal") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "Refinery" Then
            If InStr(stNameObj, "Refinery") > 0 Or InStr(stNameObj, "Co.") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        ElseIf TargetType = "SAM Site" Then
            If InStr(stNameObj, "SAM") > 0 Then
            Else
                stNameObj = stNameObj & " " & TargetType
            End If

        Else
            ' Types not listed, including an empty type, are always appended; an empty type leaves
            ' a trailing space.
            stNameObj = stNameObj & " " & TargetType
        End If

        Return stNameObj
    End Function
    ''' <summary>
    ''' Tries a land objective first, then a carrier. Carriers are named from their carrier type,
    ''' other objectives through GetObjTName, and an unknown ID gives an empty string.
    ''' </summary>
    Public Function GetAirbaseName(ByVal AB_ID As DorveTo.F4Structs.VU_ID) As String
        Dim AirbaseName As String = ""
        Dim AirbaseNr As Integer = GetObjNr(AB_ID)
        If AirbaseNr = -1 Then AirbaseNr = GetCarrierObjNr(AB_ID)
        Dim ClassNr As Integer

        If AirbaseNr = -1 Then
            AirbaseName = ""
        Else
            If IsCarrierObjective(AirbaseNr) Then
                Dim CarrierNr As Integer
                ClassNr = CType(ObjectiveTable(AirbaseNr), DorveTo.CampaignBase).entityType - 100
                ' The carrier's class number is bounds-checked before GetCarrierNr maps it to a
                ' carrier record.
                If ClassNr > classTableEntries.Length Then
                    Return ""
                End If
                CarrierNr = GetCarrierNr(ClassNr)
                AirbaseName = GetCarrierType(CarrierNr)
            Else
                AirbaseName = GetObjTName(AB_ID)
            End If
        End If

        Return AirbaseName
    End Function
#End Region

End Class
