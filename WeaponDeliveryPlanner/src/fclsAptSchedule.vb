Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.IO
Imports DorveTo.F4Structs
Imports System.Math
Imports DorveTo

''' <summary>
''' Dialog that draws the departures of the base where the selected flight starts onto a 600x1200
''' bitmap. The bitmap is shown as the panel background and can be saved as a JPG.
''' </summary>
Public Class fclsAptSchedule

    Private Airport As String
    Private m_DcPath As String
    Private m_MissionName As String
    Private m_Package As String
    Private m_Callsign As String


    '***************************************************************************
    '*
    '* Public Properties
    '*
    '***************************************************************************
    Public Property DcPath() As String
        Get
            Return m_DcPath
        End Get
        Set(ByVal Value As String)
            m_DcPath = Value
        End Set
    End Property

    Public Property MissionName() As String
        Get
            Return m_MissionName
        End Get
        Set(ByVal Value As String)
            m_MissionName = Value
        End Set
    End Property

    Public Property Package() As String
        Get
            Return m_Package
        End Get
        Set(ByVal Value As String)
            m_Package = Value
        End Set
    End Property

    Public Property Callsign() As String
        Get
            Return m_Callsign
        End Get
        Set(ByVal Value As String)
            m_Callsign = Value
        End Set
    End Property

    ''' <summary>
    ''' The picture is built only once, on load. fclsMain.SelFlightNr and FlightTable must be set
    ''' before the form is shown, otherwise the panel stays blank.
    ''' </summary>
    Private Sub fclsAptSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CreateAptSchedule()
    End Sub

    ''' <summary>
    ''' Saves into DcPath\MissionName\Package\Callsign. Mission and package may be edited in
    ''' fclsPackageNr, and the edits are kept for later saves on this form.
    ''' </summary>
    Private Sub btnSaveJpg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveJpg.Click
        Dim Path As String
        Dim CallPath As String
        Dim MissionPath As String
        Dim FileName As String

        Dim Picture As Bitmap
        Dim CustomDialog As New fclsPackageNr


        'get package name
        CustomDialog.MissionName = m_MissionName
        CustomDialog.Package = m_Package
        CustomDialog.ShowDialog()
        CustomDialog.Dispose()

        '
        'If Cancel, do NOT go on...
        '
        If CustomDialog.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        m_MissionName = CustomDialog.MissionName
        m_Package = CustomDialog.Package

        '
        'If Data Directory does not exist, then use the Current Path as standard...
        '
        If Directory.Exists(m_DcPath) = False Then
            ' DcPath is joined to the mission name without a separator, so it must end with a
            ' backslash, as this fallback does.
            m_DcPath = fclsMain.ProgramPath & "\DataCards\"
        End If

        ' Example: DcPath "C:\DC\", mission "M1", package "P2" and callsign "Viper1" give
        ' C:\DC\M1\P2\Viper1.
        MissionPath = m_DcPath & m_MissionName
        Path = MissionPath & "\" & m_Package
        CallPath = Path & "\" & m_Callsign

        '
        'create mission directory
        '
        If Directory.Exists(MissionPath) = False Then
            ' Errors from creating a folder are ignored. The save dialog still opens, and the user
            ' can pick another folder there.
            Try
                Directory.CreateDirectory(MissionPath)
            Catch Excep As Exception
                '
                'no action
                '
            End Try
        End If

        '
        'create package directory
        '
        If Directory.Exists(Path) = False Then
            Try
                Directory.CreateDirectory(Path)
            Catch Excep As Exception
                '
                'no action
                '
            End Try
        End If

        '
        'create callsign directory
        '
        If Directory.Exists(CallPath) = False Then
            Try
                Directory.CreateDirectory(CallPath)
            Catch Excep As Exception
                '
                'no action
                '
            End Try
        End If

        '
        'If no Callsign is selected
        '
        If m_Callsign = "" Then
            ' An empty or single-space callsign means no callsign was selected, so the file goes
            ' into the package folder. For Airport "X" the file name is "XSchedule.jpg".
            FileName = Path & "\" & Airport & "Schedule.jpg"

        Else
            If m_Callsign = " " Then
                FileName = Path & "\" & Airport & "Schedule.jpg"
            Else
                FileName = CallPath & "\" & Airport & "Schedule.jpg"
            End If
        End If


        'dialog
        Dim JpgDialog As New SaveFileDialog

        With JpgDialog
            .Title = "Save Airport Schedule"
            .DefaultExt = ".jpg"
            .Filter = "Picture (*.jpg)|*.jpg"
            '
            'initial directory
            '
            .InitialDirectory = CallPath

            .FileName = FileName
        End With
        '
        'show dialog
        '
        If JpgDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            Picture = Nothing
            ' Only the picture drawn by CreateAptSchedule is saved. If none was drawn, nothing is
            ' written.
            Picture = pnlSchedule.BackgroundImage
            'save picture in full size
            If IsNothing(Picture) = False Then
                Picture = New Bitmap(Picture)
                Picture.Save(JpgDialog.FileName, Imaging.ImageFormat.Jpeg)
                Picture.Dispose()
            End If
        End If
        JpgDialog.Dispose()

    End Sub


    ''' <summary>
    ''' Builds the schedule bitmap in four steps: find the base where the selected flight starts,
    ''' collect up to 100 flights that start there, sort them by departure time, then draw one row
    ''' per flight.
    ''' </summary>
    Private Sub CreateAptSchedule()

        ' -1 means no flight is selected, and nothing is drawn.
        If fclsMain.SelFlightNr = -1 Then
            Exit Sub
        End If

        If fclsMain.FlightTable Is Nothing Then
            Exit Sub
        End If

        Dim CampHelper As New CampLib

        '
        'init
        '
        Dim SchedulePic As Bitmap
        Dim FlightVeh As String
        Dim CallName As String
        Dim MissionName As String
        Dim idobj As Integer
        Dim idcarrier As Integer
        Dim PackageCampID As String
        Dim oVuId As VU_ID
        Dim TalkingShip As Boolean
        Dim ShipNr As Integer
        Dim BrushToARGB As System.Drawing.SolidBrush
        Dim Time As UInteger
        Dim y As Integer
        Dim x As Integer
        Dim AOL As String
        Dim AOLTime As String
        Dim Callsigns(-1) As Integer
        Dim Flightnr As Integer
        Dim Schedule(100, 1) As UInteger
        Dim objnr As Integer
        Dim highest As Integer
        Dim i As Integer
        Dim j As Integer
        Dim Depart As UInteger
        Dim FlightDepart As UInteger
        Dim DepartTime As String
        Dim gr As Graphics
        '
        Dim SquadName As String
        '
        'Squadron Name
        Dim SquadNameID As Integer
        Dim SquadNum As Integer

        '
        'init
        '
        Dim Font1 As Font
        Dim Font2 As Font
        Dim FontTitle As Font

        Font1 = New Font("Arial", 12, FontStyle.Regular)
        Font2 = New Font("Arial", 12, FontStyle.Bold)
        FontTitle = New Font("Arial", 16, FontStyle.Bold)

        'drawing related
        SchedulePic = New Bitmap(600, 1200)
        gr = Graphics.FromImage(SchedulePic)
        BrushToARGB = New SolidBrush(Color.Black)

        'white
        gr.Clear(Color.White)

        '
        'get the airport name
        '------------------------
        'get the table number
        '
        idobj = fclsMain.GetObjNr(CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).TargetID.num_))

        ' GetObjNr gives -1 when the first waypoint target is not a ground objective, so the start
        ' is then looked up as a carrier.
        If idobj = -1 Then
            '
            'look for carrier obj
            '
            idobj = fclsMain.GetCarrierObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).TargetID)
        End If

        'get the name
        Airport = fclsMain.GetAirbaseName(CType(fclsMain.ObjectiveTable(idobj), CampaignBase).id)

        'remove the word airbase
        Airport = Airport.Replace("Airbase", "")
        Airport = Airport.Replace("Highwaystrip", "")
        Airport = Airport.Replace("Airstrip", "")
        Airport = Trim(Airport)
        '
        'check whether it is a talking ship.... 
        '---------------------------------------
        TalkingShip = False

        If fclsMain.IsCarrierObjective(idobj) Then
            TalkingShip = True
        End If

        If fclsMain.IsCarrierObjective(idobj) Then
            '
            'It's a Carrier object, return the carrier unit number
            '
            idcarrier = CType(fclsMain.ObjectiveTable(idobj), CampaignBase).entityType - 100
            '
            'Get the ship-number
            '
            ShipNr = fclsMain.GetCarrierNr(idcarrier)

            ' For a carrier, idobj becomes the objective number of the ship's own VU_ID, and the
            ' flight match below compares against that. If the ship is not found, idobj keeps the
            ' carrier objective number.
            If ShipNr <> -1 Then
                '
                'Now get the VU_ID of the Carrier
                '
                oVuId = CType(fclsMain.UnitTable(ShipNr), CampaignBase).id

                '
                'get caming ID of Carrier , look at object-index
                '
                idobj = fclsMain.GetObjNr(oVuId)

            End If
        End If

        '
        'Get all flights  which start at objnr
        '
        'init
        Flightnr = 0
        ' A flight matches when the objective number of its first waypoint equals idobj. Column 0
        ' of Schedule holds the flight index and column 1 holds its departure time.
        For i = 0 To fclsMain.FlightTable.Length - 1

            'get departure id
            objnr = fclsMain.GetObjNr(CInt(fclsMain.FlightTable(i).waypoints(0).TargetID.num_))
            If objnr = idobj Then
                'pick this one
                Schedule(highest, 0) = CUInt(i)
                Schedule(highest, 1) = fclsMain.FlightTable(i).waypoints(0).Depart
                'one more is done
                highest = highest + 1
            End If

            'exit loop
            If highest = 100 Then
                ' Only the first 100 matches are listed; other flights from the same base are left
                ' out.
                Exit For
            End If
        Next

        'reorder
        For j = 0 To highest - 1

            'set max
            Time = CampHelper.INFINITE_TIME
            objnr = 0

            'loop for next smallest departure time
            For i = 0 To highest

                'set flight for later change
                objnr = CInt(Schedule(i, 0))

                'get dep time
                Depart = Schedule(i, 1)

                'set new minimal time
                If Depart <> 0 AndAlso Depart < Time Then Time = Depart
            Next

            ' Selection sort: each pass finds the smallest departure not yet taken, then takes the
            ' first flight whose departure equals it. Taken rows are set to INFINITE_TIME so later
            ' passes skip them. A departure of 0 is never chosen as the minimum.
            For i = 0 To highest - 1
                'get flightnr
                objnr = CInt(Schedule(i, 0))

                'get scheduled time
                Depart = Schedule(i, 1)

                FlightDepart = fclsMain.FlightTable(objnr).waypoints(0).Depart

                'is this the found minimal time            
                If Time = FlightDepart And Depart <> CampHelper.INFINITE_TIME Then

                    'one more added
                    ReDim Preserve Callsigns(Callsigns.Length)
                    Callsigns(Callsigns.Length - 1) = objnr
                    'set done
                    Schedule(i, 1) = CampHelper.INFINITE_TIME
                    ' Stop after one match, so flights with equal times are taken one per pass, in
                    ' table order.
                    Exit For
                End If
            Next
        Next

        'init.
        y = Font1.Height

        'init
        x = CInt(1 * Font1.Size)

        'show title
        AOL = "Departures from " & Airport

        'draw AOL
        gr.DrawString(AOL, FontTitle, BrushToARGB, x, y)

        y = y + Font1.Height * 2

        If Callsigns.Length > 0 Then

            'show header for flightname and callsign fornow...
            'show header for departure time fornow...
            AOLTime = "Dep Time"
            'init
            x = CInt(1 * Font1.Size)
            ' Header and rows use the same offsets, which are multiples of Font1.Size (12).
            ' Columns start at 12, 108, 216, 324, 384 and 444 pixels, so change both places
            ' together.
            gr.DrawString(AOLTime, Font2, BrushToARGB, x, y)


            'show header for airplane
            FlightVeh = "Aircraft"
            'init
            x = CInt(x + 8 * Font1.Size)
            gr.DrawString(FlightVeh, Font2, BrushToARGB, x, y)

            'show header for callsign
            CallName = "Callsign"
            'init
            x = CInt(x + 9 * Font1.Size)
            gr.DrawString(CallName, Font2, BrushToARGB, x, y)

            'show header for SquadName
            SquadName = "Squad"
            'init
            x = CInt(x + 9 * Font1.Size)

            gr.DrawString(SquadName, Font2, BrushToARGB, x, y)

            'get campid  
            '------------
            'campaign id of the package this flight belongs too
            '
            PackageCampID = "Pack"
            'draw
            x = CInt(x + 5 * Font1.Size)
            gr.DrawString(PackageCampID, Font2, BrushToARGB, x, y)


            'show header for mission
            MissionName = "Mission"
            'init
            x = CInt(x + 5 * Font1.Size)
            gr.DrawString(MissionName, Font2, BrushToARGB, x, y)

            'new line
            y = y + Font1.Height * 2

            'draw a line for each flight
            For i = 0 To Callsigns.Length - 1

                'get flightnumber
                Flightnr = Callsigns(i)

                'get departure 
                DepartTime = CampHelper.GetTimeDay(fclsMain.FlightTable(Flightnr).waypoints(0).Depart)

                'init 
                FlightVeh = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(Flightnr).id))
                'init
                CallName = fclsMain.CallsignTable(fclsMain.FlightTable(Flightnr).callsign_id).Name & CStr(fclsMain.FlightTable(Flightnr).callsign_num)

                'init
                'get Package
                '------------
                Dim DCPackageNr As Integer
                DCPackageNr = fclsMain.GetPackageNr(fclsMain.FlightTable(Flightnr).package)

                'get campid  
                '------------
                'campaign id of the package this flight belongs too
                '
                PackageCampID = CStr(CType(fclsMain.PackageTable(DCPackageNr), CampaignBase).campId)

                'init
                'get Mission
                '------------
                MissionName = fclsMain.GetMissionName(fclsMain.FlightTable(Flightnr).mission)

                'init
                SquadNameID = fclsMain.GetSquadNr(fclsMain.FlightTable(Flightnr).squadron)

                ' GetSquadNr gives -1 when the squadron is not found, and the Squad column is then
                ' left blank.
                If SquadNameID <> -1 Then
                    SquadNum = CType(fclsMain.SquadronTable(SquadNameID), Unit).name_id
                    SquadName = CStr(SquadNum) & CampHelper.GetNumExt(SquadNum)
                Else
                    SquadName = ""
                End If

                x = CInt(1 * Font1.Size)

                'draw call and AOl
                gr.DrawString(DepartTime, Font1, BrushToARGB, x, y)

                'draw the flight vehicle
                x = CInt(x + 8 * Font1.Size)

                'draw
                gr.DrawString(FlightVeh, Font1, BrushToARGB, x, y)

                'draw the callsign
                x = CInt(x + 9 * Font1.Size)

                'draw
                gr.DrawString(CallName, Font1, BrushToARGB, x, y)

                'draw
                x = CInt(x + 9 * Font1.Size)

                gr.DrawString(SquadName, Font1, BrushToARGB, x, y)

                'draw the campid of the pakage this fllight belongs too
                x = CInt(x + 5 * Font1.Size)

                gr.DrawString(PackageCampID, Font1, BrushToARGB, x, y)


                'draw
                x = CInt(x + 5 * Font1.Size)
                AOL = MissionName

                'draw AOL
                gr.DrawString(AOL, Font1, BrushToARGB, x, y)

                ' The selected flight's row gets an underline. The 1.0 and 0.5 steps add up to the
                ' same 1.5 row pitch used for other rows. The line runs from x = 18 to 600 - 18 =
                ' 582.
                If Flightnr = fclsMain.SelFlightNr Then

                    'next line
                    y = CInt(y + Font1.Height * 1.0F)
                    'init
                    x = CInt(1.5F * Font1.Size)
                    'draw
                    gr.DrawLine(Pens.Black, x, y, x + SchedulePic.Width - (x * 2), y)
                    'next line
                    y = CInt(y + Font1.Height * 0.5F)
                Else
                    'next line
                    y = CInt(y + Font1.Height * 1.5F)
                End If

            Next
        Else

            ' With no matching flights, this line is drawn at the same x as the title.
            AOL = "Currently no flights planned from " & Airport

            'draw AOL
            gr.DrawString(AOL, Font1, BrushToARGB, x, y)

            'next line
            y = y + Font1.Height * 2
        End If

        '
        'set in picture box
        '
        pnlSchedule.BackgroundImage = SchedulePic

        gr.Dispose()
        BrushToARGB.Dispose()
        Font1.Dispose()
        Font2.Dispose()
        FontTitle.Dispose()
    End Sub


End Class
