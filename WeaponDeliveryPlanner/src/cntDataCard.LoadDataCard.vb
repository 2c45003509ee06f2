' Reads a saved data card, a file of sections and keys read through clsIni.INIRead, and spreads
' its contents over this control, the main form fclsMain and the sibling controls cntDTC,
' cntPerformance, cntPopUp, cntHADB and cntTOSS. LoadDataCard works in a fixed order: theater and
' mission folders, campaign flag, selected flight and briefing, airports, crew and package tables,
' flight plan columns, loadout, targets, weapon profiles, pop-up attack settings, support and
' class texts, map state, an optional loadout dialog, and last the DTC weapon fields. Much of what
' it writes lives in class fields and fclsMain members that the rest of the program shares. Many
' reads sit in Try blocks with empty Catch parts, so a failed read keeps the values already there.
' With Option Strict Off, the text read is converted implicitly wherever it is assigned to a
' number or Boolean.
Option Strict Off
Option Explicit On

Imports System.IO
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' fName is the path of the data card, and every INIRead below reads from it by section and
    ''' key. The order of steps matters because later steps use what earlier ones set: strMission
    ''' and PackageDir before the briefing search, the flight plan check boxes before the column
    ''' reads, strProfile before the pop-up block and the ProgramFlow call, and the weapon fields
    ''' before they are copied to the DTC at the very end.
    ''' </summary>
    Public Sub LoadDataCard(ByVal fName As String)
        ' The wait cursor stays on the main form for the whole load, the modal loadout dialog
        ' included, and is set back to the arrow only as the last step of the method.
        fclsMain.Cursor = Cursors.WaitCursor

        ' One clsIni instance serves every read in this method; nothing else in the method keeps
        ' it.
        Dim ini As New clsIni
        ' strAC1 to strAC5 later receive the texts of lblAC1 to lblAC5 and are cut down to
        ' aircraft types before one of them is offered to the performance page.
        Dim strAC1 As String
        Dim strAC2 As String
        Dim strAC3 As String
        Dim strAC4 As String
        Dim strAC5 As String

        ' strURL holds each briefing file candidate in turn, and intAptNr and strRwy are reused
        ' for departure, arrival and alternate one after the other.
        Dim strURL As String
        Dim intAptNr As Integer
        Dim strRwy As String
        ' blnCamp holds the card's campaign flag until it is known whether it may replace
        ' blnCampaign.
        Dim blnCamp As Boolean
        ' intAircraft is the selected flight number; it drives the callsign lookup, the briefing
        ' file name, and the radio button and aircraft type chosen further down.
        Dim intAircraft As Integer
        ' strCam is the callsign of the selected flight; it becomes strCallsign and part of the
        ' briefing file name.
        Dim strCam As String

        'a unique data card always has it's own theater, so if we select a new data card the theater changes
        Try
            ' The theater number is converted implicitly from the text read. If the read or the
            ' conversion throws, theater 0 is used and goes into GetTheaterRow like any other
            ' number.
            fclsMain.intTheaterID = ini.INIRead(fName, "Mission", "Theater")
        Catch ex As Exception
            fclsMain.intTheaterID = 0
        End Try

        ' GetTheaterRow turns the theater number into an index into TheaterTable, and the data
        ' base, this control's Name and the theater selector all come from that one row, so the
        ' three stay in step with each other.
        fclsMain.intTheaterRow = fclsMain.GetTheaterRow(fclsMain.intTheaterID)                      'in this row are the theater basics to be found
        fclsMain.intTheaterBase = fclsMain.TheaterTable(fclsMain.intTheaterRow).base                     'here is the path to the data
        Name = L.FixName(fclsMain.TheaterTable(fclsMain.intTheaterRow).name)                  'the name of the control
        fclsMain.tscTheater.SelectedItem = L.FixName(fclsMain.TheaterTable(fclsMain.intTheaterRow).name)   'so the selected theater is linked to this datacard

        'here will the name of the mission be read from the datacard
        Try
            ' Mission name and package number both come from the Mission section; strMission is
            ' also kept for the briefing file names built further down.
            strMission = ini.INIRead(fName, "Mission", "Name")
            fclsMain.SelPackageName = ini.INIRead(fName, "Mission", "PackageNr")

            'here the directories and filenames will be designed
            MissionDir = fclsMain.ProgramPath & "\DataCards\" & strMission
            ' With ProgramPath P, mission Op1 and package 2 the folders become P\DataCards\Op1 and
            ' P\DataCards\Op1\2. If either read throws, the empty Catch leaves MissionDir and
            ' PackageDir as they were set by an earlier card.
            PackageDir = MissionDir & "\" & fclsMain.SelPackageName
        Catch ex As Exception

        End Try


        'if this is part of a campaign, and we have already loaded the mission from here, we do not want to change the campaign flag
        'to avoid unhandled exceptions in the LOS files when the FCR changes, we delete that from here
        'campaign missions are saved with a campaign flag inside, though for handling we add a bin file as well that tells us that changes made in
        'this program are to be savd as well (as the original CAM file will not be modified by us)
        Try
            ' The Campaign text is converted implicitly to Boolean, so texts such as True, False
            ' or a number are accepted; other text throws and ends up in the Catch below.
            blnCamp = ini.INIRead(fName, "Mission", "Campaign")
            If fclsMain.blnMissionLoaded = False Then
                blnCampaign = blnCamp
            End If

        Catch ex As Exception
            ' When the flag cannot be read, the card counts as not part of a campaign and the
            ' Action, TOS, Hdg, Dist and Alt boxes are cleared, which later stops those five
            ' flight plan columns from being read. The Kias, Fuel and Formation boxes are not
            ' touched here.
            blnCampaign = False
            chbAction.CheckState = CheckState.Unchecked
            chbTos.CheckState = CheckState.Unchecked
            chbHdg.CheckState = CheckState.Unchecked
            chbDist.CheckState = CheckState.Unchecked
            chbAlt.CheckState = CheckState.Unchecked
        End Try


        'now the package is loaded, the general data card information
        'now, which flight inside the package (1-8) is selected?
        Try
            ' SelFlight chooses which flight of the package is shown; a missing or non-numeric
            ' value falls back to flight 1, and SelFltInPack takes the number in either case.
            intAircraft = ini.INIRead(fName, "Package", "SelFlight")
        Catch ex As Exception
            intAircraft = 1
        End Try
        SelFltInPack = intAircraft


        Try
            ' Flights 1 to 5 each read their own Callsign key; any other number, such as 0 or 6,
            ' reads Callsign1. If the read throws, strCallsign and BriefingfName keep their
            ' earlier values.
            Select Case intAircraft
                Case 1
                    strCam = ini.INIRead(fName, "Package", "Callsign1")
                Case 2
                    strCam = ini.INIRead(fName, "Package", "Callsign2")

                Case 3
                    strCam = ini.INIRead(fName, "Package", "Callsign3")

                Case 4
                    strCam = ini.INIRead(fName, "Package", "Callsign4")
                Case 5
                    strCam = ini.INIRead(fName, "Package", "Callsign5")
                Case Else
                    strCam = ini.INIRead(fName, "Package", "Callsign1")

            End Select
            strCallsign = strCam

            ' The briefing is looked for as mission_callsign in the package folder, HTML first:
            ' for mission Op1 and callsign Viper1 it tries Op1_Viper1.html, then Op1_Viper1.txt.
            strURL = PackageDir & "\" & strMission & "_" & strCam & ".html"
            If File.Exists(strURL) Then
                BriefingfName = strURL
                ' Jumping to skip1 keeps an HTML briefing from being replaced by a TXT file of the
                ' same name. If neither file exists, BriefingfName keeps whatever it held before
                ' this card.
                GoTo skip1
            End If
            strURL = PackageDir & "\" & strMission & "_" & strCam & ".txt"
            If File.Exists(strURL) Then
                BriefingfName = strURL
            End If
        Catch ex As Exception

        End Try

skip1:
        ' ReadBriefing runs whether or not a new file was found, so it receives either the new
        ' briefing path or the one kept from before.
        ReadBriefing(BriefingfName)
        'weatther
        lblAtis1.Text = ini.INIRead(fName, "Weather", "Line1")
        ' Both weather lines are copied straight into the labels; these reads are not inside a
        ' Try.
        lblAtis2.Text = ini.INIRead(fName, "Weather", "Line2")

        'departure
        AptName = ini.INIRead(fName, "Airport", "Dep")
        ' Departure, arrival and alternate follow the same steps: read the airport name and
        ' runway, look the airport up by name in fclsMain.ThrDatabaseName, then pass the number
        ' and runway to the DTC control. None of these reads is inside a Try, so an exception here
        ' goes straight to the caller.
        strRwy = ini.INIRead(fName, "Airport", "DepRwy")
        intAptNr = fclsMain.GetAirportID(AptName, fclsMain.ThrDatabaseName)
        fclsMain.cntDTC.Departure(intAptNr, strRwy)
        ' Only the departure airport is passed to cntDTC.Database and, with its runway, to the
        ' performance page.
        fclsMain.cntDTC.Database(intAptNr)
        fclsMain.cntPerformance.Database(intAptNr, strRwy)


        'arrival
        AptName = ini.INIRead(fName, "Airport", "Arr")
        strRwy = ini.INIRead(fName, "Airport", "ArrRwy")
        intAptNr = fclsMain.GetAirportID(AptName, fclsMain.ThrDatabaseName)
        fclsMain.cntDTC.Arrival(intAptNr, strRwy)
        ' Besides the DTC, the arrival runway list on this control is filled by FillArrRWY from
        ' the same airport number and runway.
        FillArrRWY(intAptNr, strRwy)

        'alternate
        AptName = ini.INIRead(fName, "Airport", "Altn")
        ' AptName is a field, not a local, and is overwritten three times, so after this method it
        ' holds the alternate airport's name, the last one read.
        strRwy = ini.INIRead(fName, "Airport", "AltnRwy")
        intAptNr = fclsMain.GetAirportID(AptName, fclsMain.ThrDatabaseName)
        fclsMain.cntDTC.Alternate(intAptNr, strRwy)
        ' FillAltnRWY does for the alternate what FillArrRWY did for the arrival.
        FillAltnRWY(intAptNr, strRwy)


        'the callsigns
        '1st read the pilots of that Flight
        Try
            ' strNames is filled from index 1 to 4, matching Pilot1 to Pilot4, for any selected
            ' flight, while the tblFlight rows below are filled only for flights 1 to 5.
            strNames(1) = ini.INIRead(fName, "Flight", "Pilot1")
            strNames(2) = ini.INIRead(fName, "Flight", "Pilot2")
            strNames(3) = ini.INIRead(fName, "Flight", "Pilot3")
            strNames(4) = ini.INIRead(fName, "Flight", "Pilot4")

            ' Flight n of the package is stored in tblFlight(n - 1): for the four aircraft the
            ' Name, IDM, TCN, TO, LND, Lsr and Mode23 values go into that row first and are then
            ' copied to the labels and text boxes, one group at a time.
            If SelFltInPack = 1 Then
                tblFlight(0).Lead_Name = ini.INIRead(fName, "Flight", "Pilot1")
                tblFlight(0).Wing1_Name = ini.INIRead(fName, "Flight", "Pilot2")
                tblFlight(0).Elem_Name = ini.INIRead(fName, "Flight", "Pilot3")
                tblFlight(0).Wing4_Name = ini.INIRead(fName, "Flight", "Pilot4")

                ' The labels show the names from the row just filled, not from strNames, though
                ' both come from the same Pilot keys.
                lblLead.Text = tblFlight(0).Lead_Name
                lblWing1.Text = tblFlight(0).Wing1_Name
                lblElement.Text = tblFlight(0).Elem_Name
                lblWing4.Text = tblFlight(0).Wing4_Name

                tblFlight(0).Lead_IDM = ini.INIRead(fName, "Flight", "Lead_IDM")
                tblFlight(0).Wing1_IDM = ini.INIRead(fName, "Flight", "Wing1_IDM")
                ' The card's keys for the third aircraft use Element while the tblFlight members
                ' use Elem; the text box names use Element as well, with txtElement_lsr in lower
                ' case.
                tblFlight(0).Elem_IDM = ini.INIRead(fName, "Flight", "Element_IDM")
                tblFlight(0).Wing4_IDM = ini.INIRead(fName, "Flight", "Wing4_IDM")

                txtLead_IDM.Text = tblFlight(0).Lead_IDM
                txtWing1_IDM.Text = tblFlight(0).Wing1_IDM
                txtElement_IDM.Text = tblFlight(0).Elem_IDM
                txtWing4_IDM.Text = tblFlight(0).Wing4_IDM

                tblFlight(0).Lead_TCN = ini.INIRead(fName, "Flight", "Lead_TCN")
                tblFlight(0).Wing1_TCN = ini.INIRead(fName, "Flight", "Wing1_TCN")
                tblFlight(0).Elem_TCN = ini.INIRead(fName, "Flight", "Element_TCN")
                tblFlight(0).Wing4_TCN = ini.INIRead(fName, "Flight", "Wing4_TCN")

                txtLead_TCN.Text = tblFlight(0).Lead_TCN
                txtWing1_TCN.Text = tblFlight(0).Wing1_TCN
                txtElement_TCN.Text = tblFlight(0).Elem_TCN
                txtWing4_TCN.Text = tblFlight(0).Wing4_TCN

                tblFlight(0).Lead_TO = ini.INIRead(fName, "Flight", "Lead_TO")
                tblFlight(0).Wing1_TO = ini.INIRead(fName, "Flight", "Wing1_TO")
                tblFlight(0).Elem_TO = ini.INIRead(fName, "Flight", "Element_TO")
                tblFlight(0).Wing4_TO = ini.INIRead(fName, "Flight", "Wing4_TO")

                txtLead_TO.Text = tblFlight(0).Lead_TO
                txtWing1_TO.Text = tblFlight(0).Wing1_TO
                txtElement_TO.Text = tblFlight(0).Elem_TO
                txtWing4_TO.Text = tblFlight(0).Wing4_TO


                tblFlight(0).Lead_LND = ini.INIRead(fName, "Flight", "Lead_LND")
                tblFlight(0).Wing1_LND = ini.INIRead(fName, "Flight", "Wing1_LND")
                tblFlight(0).Elem_LND = ini.INIRead(fName, "Flight", "Element_LND")
                tblFlight(0).Wing4_LND = ini.INIRead(fName, "Flight", "Wing4_LND")

                txtLead_Lnd.Text = tblFlight(0).Lead_LND
                txtWing1_Lnd.Text = tblFlight(0).Wing1_LND
                txtElement_Lnd.Text = tblFlight(0).Elem_LND
                txtWing4_Lnd.Text = tblFlight(0).Wing4_LND


                tblFlight(0).Lead_Lsr = ini.INIRead(fName, "Flight", "Lead_Lsr")
                tblFlight(0).Wing1_Lsr = ini.INIRead(fName, "Flight", "Wing1_Lsr")
                tblFlight(0).Elem_Lsr = ini.INIRead(fName, "Flight", "Element_Lsr")
                tblFlight(0).Wing4_Lsr = ini.INIRead(fName, "Flight", "Wing4_Lsr")


                txtLead_Lsr.Text = tblFlight(0).Lead_Lsr
                txtWing1_Lsr.Text = tblFlight(0).Wing1_Lsr
                txtElement_lsr.Text = tblFlight(0).Elem_Lsr
                txtWing4_Lsr.Text = tblFlight(0).Wing4_Lsr


                tblFlight(0).Lead_Mode23 = ini.INIRead(fName, "Flight", "Lead_Mode23")
                tblFlight(0).Wing1_Mode23 = ini.INIRead(fName, "Flight", "Wing1_Mode23")
                tblFlight(0).Elem_Mode23 = ini.INIRead(fName, "Flight", "Element_Mode23")
                tblFlight(0).Wing4_Mode23 = ini.INIRead(fName, "Flight", "Wing4_Mode23")

                txtLead_Mode23.Text = tblFlight(0).Lead_Mode23
                txtWing1_Mode23.Text = tblFlight(0).Wing1_Mode23
                txtElement_Mode23.Text = tblFlight(0).Elem_Mode23
                txtWing4_Mode23.Text = tblFlight(0).Wing4_Mode23
                ' Each block ends with a jump to skip10, so no later If is tested. A read that
                ' throws part-way through a block ends it at that point, leaving the rest of the
                ' row and its boxes unchanged.
                GoTo skip10
            End If
            ' Flight 2 repeats the same steps on tblFlight(1); the Flight section has only one set
            ' of keys, so the same keys are read whichever flight is selected.
            If SelFltInPack = 2 Then
                tblFlight(1).Lead_Name = ini.INIRead(fName, "Flight", "Pilot1")
                tblFlight(1).Wing1_Name = ini.INIRead(fName, "Flight", "Pilot2")
                tblFlight(1).Elem_Name = ini.INIRead(fName, "Flight", "Pilot3")
                tblFlight(1).Wing4_Name = ini.INIRead(fName, "Flight", "Pilot4")

                lblLead.Text = tblFlight(1).Lead_Name
                lblWing1.Text = tblFlight(1).Wing1_Name
                lblElement.Text = tblFlight(1).Elem_Name
                lblWing4.Text = tblFlight(1).Wing4_Name

                tblFlight(1).Lead_IDM = ini.INIRead(fName, "Flight", "Lead_IDM")
                tblFlight(1).Wing1_IDM = ini.INIRead(fName, "Flight", "Wing1_IDM")
                tblFlight(1).Elem_IDM = ini.INIRead(fName, "Flight", "Element_IDM")
                tblFlight(1).Wing4_IDM = ini.INIRead(fName, "Flight", "Wing4_IDM")

                txtLead_IDM.Text = tblFlight(1).Lead_IDM
                txtWing1_IDM.Text = tblFlight(1).Wing1_IDM
                txtElement_IDM.Text = tblFlight(1).Elem_IDM
                txtWing4_IDM.Text = tblFlight(1).Wing4_IDM

                tblFlight(1).Lead_TCN = ini.INIRead(fName, "Flight", "Lead_TCN")
                tblFlight(1).Wing1_TCN = ini.INIRead(fName, "Flight", "Wing1_TCN")
                tblFlight(1).Elem_TCN = ini.INIRead(fName, "Flight", "Element_TCN")
                tblFlight(1).Wing4_TCN = ini.INIRead(fName, "Flight", "Wing4_TCN")

                txtLead_TCN.Text = tblFlight(1).Lead_TCN
                txtWing1_TCN.Text = tblFlight(1).Wing1_TCN
                txtElement_TCN.Text = tblFlight(1).Elem_TCN
                txtWing4_TCN.Text = tblFlight(1).Wing4_TCN

                tblFlight(1).Lead_TO = ini.INIRead(fName, "Flight", "Lead_TO")
                tblFlight(1).Wing1_TO = ini.INIRead(fName, "Flight", "Wing1_TO")
                tblFlight(1).Elem_TO = ini.INIRead(fName, "Flight", "Element_TO")
                tblFlight(1).Wing4_TO = ini.INIRead(fName, "Flight", "Wing4_TO")

                txtLead_TO.Text = tblFlight(1).Lead_TO
                txtWing1_TO.Text = tblFlight(1).Wing1_TO
                txtElement_TO.Text = tblFlight(1).Elem_TO
                txtWing4_TO.Text = tblFlight(1).Wing4_TO


                tblFlight(1).Lead_LND = ini.INIRead(fName, "Flight", "Lead_LND")
                tblFlight(1).Wing1_LND = ini.INIRead(fName, "Flight", "Wing1_LND")
                tblFlight(1).Elem_LND = ini.INIRead(fName, "Flight", "Element_LND")
                tblFlight(1).Wing4_LND = ini.INIRead(fName, "Flight", "Wing4_LND")

                txtLead_Lnd.Text = tblFlight(1).Lead_LND
                txtWing1_Lnd.Text = tblFlight(1).Wing1_LND
                txtElement_Lnd.Text = tblFlight(1).Elem_LND
                txtWing4_Lnd.Text = tblFlight(1).Wing4_LND


                tblFlight(1).Lead_Lsr = ini.INIRead(fName, "Flight", "Lead_Lsr")
                tblFlight(1).Wing1_Lsr = ini.INIRead(fName, "Flight", "Wing1_Lsr")
                tblFlight(1).Elem_Lsr = ini.INIRead(fName, "Flight", "Element_Lsr")
                tblFlight(1).Wing4_Lsr = ini.INIRead(fName, "Flight", "Wing4_Lsr")


                txtLead_Lsr.Text = tblFlight(1).Lead_Lsr
                txtWing1_Lsr.Text = tblFlight(1).Wing1_Lsr
                txtElement_lsr.Text = tblFlight(1).Elem_Lsr
                txtWing4_Lsr.Text = tblFlight(1).Wing4_Lsr


                tblFlight(1).Lead_Mode23 = ini.INIRead(fName, "Flight", "Lead_Mode23")
                tblFlight(1).Wing1_Mode23 = ini.INIRead(fName, "Flight", "Wing1_Mode23")
                tblFlight(1).Elem_Mode23 = ini.INIRead(fName, "Flight", "Element_Mode23")
                tblFlight(1).Wing4_Mode23 = ini.INIRead(fName, "Flight", "Wing4_Mode23")

                txtLead_Mode23.Text = tblFlight(1).Lead_Mode23
                txtWing1_Mode23.Text = tblFlight(1).Wing1_Mode23
                txtElement_Mode23.Text = tblFlight(1).Elem_Mode23
                txtWing4_Mode23.Text = tblFlight(1).Wing4_Mode23
                GoTo skip10
            End If
            ' Flight 3 fills tblFlight(2) from the same Flight keys.
            If SelFltInPack = 3 Then
                tblFlight(2).Lead_Name = ini.INIRead(fName, "Flight", "Pilot1")
                tblFlight(2).Wing1_Name = ini.INIRead(fName, "Flight", "Pilot2")
                tblFlight(2).Elem_Name = ini.INIRead(fName, "Flight", "Pilot3")
                tblFlight(2).Wing4_Name = ini.INIRead(fName, "Flight", "Pilot4")

                lblLead.Text = tblFlight(2).Lead_Name
                lblWing1.Text = tblFlight(2).Wing1_Name
                lblElement.Text = tblFlight(2).Elem_Name
                lblWing4.Text = tblFlight(2).Wing4_Name

                tblFlight(2).Lead_IDM = ini.INIRead(fName, "Flight", "Lead_IDM")
                tblFlight(2).Wing1_IDM = ini.INIRead(fName, "Flight", "Wing1_IDM")
                tblFlight(2).Elem_IDM = ini.INIRead(fName, "Flight", "Element_IDM")
                tblFlight(2).Wing4_IDM = ini.INIRead(fName, "Flight", "Wing4_IDM")

                txtLead_IDM.Text = tblFlight(2).Lead_IDM
                txtWing1_IDM.Text = tblFlight(2).Wing1_IDM
                txtElement_IDM.Text = tblFlight(2).Elem_IDM
                txtWing4_IDM.Text = tblFlight(2).Wing4_IDM

                tblFlight(2).Lead_TCN = ini.INIRead(fName, "Flight", "Lead_TCN")
                tblFlight(2).Wing1_TCN = ini.INIRead(fName, "Flight", "Wing1_TCN")
                tblFlight(2).Elem_TCN = ini.INIRead(fName, "Flight", "Element_TCN")
                tblFlight(2).Wing4_TCN = ini.INIRead(fName, "Flight", "Wing4_TCN")

                txtLead_TCN.Text = tblFlight(2).Lead_TCN
                txtWing1_TCN.Text = tblFlight(2).Wing1_TCN
                txtElement_TCN.Text = tblFlight(2).Elem_TCN
                txtWing4_TCN.Text = tblFlight(2).Wing4_TCN

                tblFlight(2).Lead_TO = ini.INIRead(fName, "Flight", "Lead_TO")
                tblFlight(2).Wing1_TO = ini.INIRead(fName, "Flight", "Wing1_TO")
                tblFlight(2).Elem_TO = ini.INIRead(fName, "Flight", "Element_TO")
                tblFlight(2).Wing4_TO = ini.INIRead(fName, "Flight", "Wing4_TO")

                txtLead_TO.Text = tblFlight(2).Lead_TO
                txtWing1_TO.Text = tblFlight(2).Wing1_TO
                txtElement_TO.Text = tblFlight(2).Elem_TO
                txtWing4_TO.Text = tblFlight(2).Wing4_TO


                tblFlight(2).Lead_LND = ini.INIRead(fName, "Flight", "Lead_LND")
                tblFlight(2).Wing1_LND = ini.INIRead(fName, "Flight", "Wing1_LND")
                tblFlight(2).Elem_LND = ini.INIRead(fName, "Flight", "Element_LND")
                tblFlight(2).Wing4_LND = ini.INIRead(fName, "Flight", "Wing4_LND")

                txtLead_Lnd.Text = tblFlight(2).Lead_LND
                txtWing1_Lnd.Text = tblFlight(2).Wing1_LND
                txtElement_Lnd.Text = tblFlight(2).Elem_LND
                txtWing4_Lnd.Text = tblFlight(2).Wing4_LND


                tblFlight(2).Lead_Lsr = ini.INIRead(fName, "Flight", "Lead_Lsr")
                tblFlight(2).Wing1_Lsr = ini.INIRead(fName, "Flight", "Wing1_Lsr")
                tblFlight(2).Elem_Lsr = ini.INIRead(fName, "Flight", "Element_Lsr")
                tblFlight(2).Wing4_Lsr = ini.INIRead(fName, "Flight", "Wing4_Lsr")


                txtLead_Lsr.Text = tblFlight(2).Lead_Lsr
                txtWing1_Lsr.Text = tblFlight(2).Wing1_Lsr
                txtElement_lsr.Text = tblFlight(2).Elem_Lsr
                txtWing4_Lsr.Text = tblFlight(2).Wing4_Lsr


                tblFlight(2).Lead_Mode23 = ini.INIRead(fName, "Flight", "Lead_Mode23")
                tblFlight(2).Wing1_Mode23 = ini.INIRead(fName, "Flight", "Wing1_Mode23")
                tblFlight(2).Elem_Mode23 = ini.INIRead(fName, "Flight", "Element_Mode23")
                tblFlight(2).Wing4_Mode23 = ini.INIRead(fName, "Flight", "Wing4_Mode23")

                txtLead_Mode23.Text = tblFlight(2).Lead_Mode23
                txtWing1_Mode23.Text = tblFlight(2).Wing1_Mode23
                txtElement_Mode23.Text = tblFlight(2).Elem_Mode23
                txtWing4_Mode23.Text = tblFlight(2).Wing4_Mode23
                GoTo skip10
            End If
            ' Flight 4 fills tblFlight(3) from the same Flight keys.
            If SelFltInPack = 4 Then
                tblFlight(3).Lead_Name = ini.INIRead(fName, "Flight", "Pilot1")
                tblFlight(3).Wing1_Name = ini.INIRead(fName, "Flight", "Pilot2")
                tblFlight(3).Elem_Name = ini.INIRead(fName, "Flight", "Pilot3")
                tblFlight(3).Wing4_Name = ini.INIRead(fName, "Flight", "Pilot4")

                lblLead.Text = tblFlight(3).Lead_Name
                lblWing1.Text = tblFlight(3).Wing1_Name
                lblElement.Text = tblFlight(3).Elem_Name
                lblWing4.Text = tblFlight(3).Wing4_Name

                tblFlight(3).Lead_IDM = ini.INIRead(fName, "Flight", "Lead_IDM")
                tblFlight(3).Wing1_IDM = ini.INIRead(fName, "Flight", "Wing1_IDM")
                tblFlight(3).Elem_IDM = ini.INIRead(fName, "Flight", "Element_IDM")
                tblFlight(3).Wing4_IDM = ini.INIRead(fName, "Flight", "Wing4_IDM")

                txtLead_IDM.Text = tblFlight(3).Lead_IDM
                txtWing1_IDM.Text = tblFlight(3).Wing1_IDM
                txtElement_IDM.Text = tblFlight(3).Elem_IDM
                txtWing4_IDM.Text = tblFlight(3).Wing4_IDM

                tblFlight(3).Lead_TCN = ini.INIRead(fName, "Flight", "Lead_TCN")
                tblFlight(3).Wing1_TCN = ini.INIRead(fName, "Flight", "Wing1_TCN")
                tblFlight(3).Elem_TCN = ini.INIRead(fName, "Flight", "Element_TCN")
                tblFlight(3).Wing4_TCN = ini.INIRead(fName, "Flight", "Wing4_TCN")

                txtLead_TCN.Text = tblFlight(3).Lead_TCN
                txtWing1_TCN.Text = tblFlight(3).Wing1_TCN
                txtElement_TCN.Text = tblFlight(3).Elem_TCN
                txtWing4_TCN.Text = tblFlight(3).Wing4_TCN

                tblFlight(3).Lead_TO = ini.INIRead(fName, "Flight", "Lead_TO")
                tblFlight(3).Wing1_TO = ini.INIRead(fName, "Flight", "Wing1_TO")
                tblFlight(3).Elem_TO = ini.INIRead(fName, "Flight", "Element_TO")
                tblFlight(3).Wing4_TO = ini.INIRead(fName, "Flight", "Wing4_TO")

                txtLead_TO.Text = tblFlight(3).Lead_TO
                txtWing1_TO.Text = tblFlight(3).Wing1_TO
                txtElement_TO.Text = tblFlight(3).Elem_TO
                txtWing4_TO.Text = tblFlight(3).Wing4_TO


                tblFlight(3).Lead_LND = ini.INIRead(fName, "Flight", "Lead_LND")
                tblFlight(3).Wing1_LND = ini.INIRead(fName, "Flight", "Wing1_LND")
                tblFlight(3).Elem_LND = ini.INIRead(fName, "Flight", "Element_LND")
                tblFlight(3).Wing4_LND = ini.INIRead(fName, "Flight", "Wing4_LND")

                txtLead_Lnd.Text = tblFlight(3).Lead_LND
                txtWing1_Lnd.Text = tblFlight(3).Wing1_LND
                txtElement_Lnd.Text = tblFlight(3).Elem_LND
                txtWing4_Lnd.Text = tblFlight(3).Wing4_LND


                tblFlight(3).Lead_Lsr = ini.INIRead(fName, "Flight", "Lead_Lsr")
                tblFlight(3).Wing1_Lsr = ini.INIRead(fName, "Flight", "Wing1_Lsr")
                tblFlight(3).Elem_Lsr = ini.INIRead(fName, "Flight", "Element_Lsr")
                tblFlight(3).Wing4_Lsr = ini.INIRead(fName, "Flight", "Wing4_Lsr")


                txtLead_Lsr.Text = tblFlight(3).Lead_Lsr
                txtWing1_Lsr.Text = tblFlight(3).Wing1_Lsr
                txtElement_lsr.Text = tblFlight(3).Elem_Lsr
                txtWing4_Lsr.Text = tblFlight(3).Wing4_Lsr


                tblFlight(3).Lead_Mode23 = ini.INIRead(fName, "Flight", "Lead_Mode23")
                tblFlight(3).Wing1_Mode23 = ini.INIRead(fName, "Flight", "Wing1_Mode23")
                tblFlight(3).Elem_Mode23 = ini.INIRead(fName, "Flight", "Element_Mode23")
                tblFlight(3).Wing4_Mode23 = ini.INIRead(fName, "Flight", "Wing4_Mode23")

                txtLead_Mode23.Text = tblFlight(3).Lead_Mode23
                txtWing1_Mode23.Text = tblFlight(3).Wing1_Mode23
                txtElement_Mode23.Text = tblFlight(3).Elem_Mode23
                txtWing4_Mode23.Text = tblFlight(3).Wing4_Mode23
                GoTo skip10
            End If
            ' Flight 5 fills tblFlight(4) and needs no jump, as skip10 follows. A SelFltInPack of
            ' 0, 6 or more matches no block, so no tblFlight row, label or text box changes.
            If SelFltInPack = 5 Then
                tblFlight(4).Lead_Name = ini.INIRead(fName, "Flight", "Pilot1")
                tblFlight(4).Wing1_Name = ini.INIRead(fName, "Flight", "Pilot2")
                tblFlight(4).Elem_Name = ini.INIRead(fName, "Flight", "Pilot3")
                tblFlight(4).Wing4_Name = ini.INIRead(fName, "Flight", "Pilot4")

                lblLead.Text = tblFlight(4).Lead_Name
                lblWing1.Text = tblFlight(4).Wing1_Name
                lblElement.Text = tblFlight(4).Elem_Name
                lblWing4.Text = tblFlight(4).Wing4_Name

                tblFlight(4).Lead_IDM = ini.INIRead(fName, "Flight", "Lead_IDM")
                tblFlight(4).Wing1_IDM = ini.INIRead(fName, "Flight", "Wing1_IDM")
                tblFlight(4).Elem_IDM = ini.INIRead(fName, "Flight", "Element_IDM")
                tblFlight(4).Wing4_IDM = ini.INIRead(fName, "Flight", "Wing4_IDM")

                txtLead_IDM.Text = tblFlight(4).Lead_IDM
                txtWing1_IDM.Text = tblFlight(4).Wing1_IDM
                txtElement_IDM.Text = tblFlight(4).Elem_IDM
                txtWing4_IDM.Text = tblFlight(4).Wing4_IDM

                tblFlight(4).Lead_TCN = ini.INIRead(fName, "Flight", "Lead_TCN")
                tblFlight(4).Wing1_TCN = ini.INIRead(fName, "Flight", "Wing1_TCN")
                tblFlight(4).Elem_TCN = ini.INIRead(fName, "Flight", "Element_TCN")
                tblFlight(4).Wing4_TCN = ini.INIRead(fName, "Flight", "Wing4_TCN")

                txtLead_TCN.Text = tblFlight(4).Lead_TCN
                txtWing1_TCN.Text = tblFlight(4).Wing1_TCN
                txtElement_TCN.Text = tblFlight(4).Elem_TCN
                txtWing4_TCN.Text = tblFlight(4).Wing4_TCN

                tblFlight(4).Lead_TO = ini.INIRead(fName, "Flight", "Lead_TO")
                tblFlight(4).Wing1_TO = ini.INIRead(fName, "Flight", "Wing1_TO")
                tblFlight(4).Elem_TO = ini.INIRead(fName, "Flight", "Element_TO")
                tblFlight(4).Wing4_TO = ini.INIRead(fName, "Flight", "Wing4_TO")

                txtLead_TO.Text = tblFlight(4).Lead_TO
                txtWing1_TO.Text = tblFlight(4).Wing1_TO
                txtElement_TO.Text = tblFlight(4).Elem_TO
                txtWing4_TO.Text = tblFlight(4).Wing4_TO


                tblFlight(4).Lead_LND = ini.INIRead(fName, "Flight", "Lead_LND")
                tblFlight(4).Wing1_LND = ini.INIRead(fName, "Flight", "Wing1_LND")
                tblFlight(4).Elem_LND = ini.INIRead(fName, "Flight", "Element_LND")
                tblFlight(4).Wing4_LND = ini.INIRead(fName, "Flight", "Wing4_LND")

                txtLead_Lnd.Text = tblFlight(4).Lead_LND
                txtWing1_Lnd.Text = tblFlight(4).Wing1_LND
                txtElement_Lnd.Text = tblFlight(4).Elem_LND
                txtWing4_Lnd.Text = tblFlight(4).Wing4_LND


                tblFlight(4).Lead_Lsr = ini.INIRead(fName, "Flight", "Lead_Lsr")
                tblFlight(4).Wing1_Lsr = ini.INIRead(fName, "Flight", "Wing1_Lsr")
                tblFlight(4).Elem_Lsr = ini.INIRead(fName, "Flight", "Element_Lsr")
                tblFlight(4).Wing4_Lsr = ini.INIRead(fName, "Flight", "Wing4_Lsr")


                txtLead_Lsr.Text = tblFlight(4).Lead_Lsr
                txtWing1_Lsr.Text = tblFlight(4).Wing1_Lsr
                txtElement_lsr.Text = tblFlight(4).Elem_Lsr
                txtWing4_Lsr.Text = tblFlight(4).Wing4_Lsr


                tblFlight(4).Lead_Mode23 = ini.INIRead(fName, "Flight", "Lead_Mode23")
                tblFlight(4).Wing1_Mode23 = ini.INIRead(fName, "Flight", "Wing1_Mode23")
                tblFlight(4).Elem_Mode23 = ini.INIRead(fName, "Flight", "Element_Mode23")
                tblFlight(4).Wing4_Mode23 = ini.INIRead(fName, "Flight", "Wing4_Mode23")

                txtLead_Mode23.Text = tblFlight(4).Lead_Mode23
                txtWing1_Mode23.Text = tblFlight(4).Wing1_Mode23
                txtElement_Mode23.Text = tblFlight(4).Elem_Mode23
                txtWing4_Mode23.Text = tblFlight(4).Wing4_Mode23
            End If

        Catch ex As Exception

        End Try
' Packages(0) to Packages(4) take the keys ending in 1 to 5; the same index pattern holds for
' every Package key below (AC, UHF, VHF, IDM, TCN, Task, ToTime, PushTime, PushAlt, TOT). Each
' group has its own Try, so a failure stops only the later entries of that group.
skip10:
        'Now we are going to load the callsign (i.e. 01Viper11)
        Try
            'In the data card they are usually wrong and not like that, so we will fix this at LOS
            Packages(0).Callsign = ini.INIRead(fName, "Package", "Callsign1")
            Packages(1).Callsign = ini.INIRead(fName, "Package", "Callsign2")
            Packages(2).Callsign = ini.INIRead(fName, "Package", "Callsign3")
            Packages(3).Callsign = ini.INIRead(fName, "Package", "Callsign4")
            Packages(4).Callsign = ini.INIRead(fName, "Package", "Callsign5")

        Catch ex As Exception

        End Try


        'Now the aircrafts of the package will be loaded with the pilots (actually this is redundant, as it will be loaded for each "Flight" as well
        'but if someone combines the wrong flight with it, the correct aircraft will be used.
        Dim tmpAC As String
        ' tmpNR is the first character of an AC entry and tmpTyp everything after it.
        Dim tmpNR As String
        Dim tmpTyp As String

        ' Each AC entry is trimmed and split after its first character. For 3 F-16C the 3 is
        ' numeric and within 0 to 4, so AC_Nr is 3, and the rest, " F-16C", trims to F-16C. A
        ' first character of 5 to 9 gives AC_Nr 0. For F16 the F is not numeric, so AC_Nr is 0 and
        ' the type becomes 16, because the first character is dropped in every case.
        Try

            'the content already is in the string tmpAC which can be assumed as the aircraft number   + SPACE +  type of aircraft, so, 03AJS37
            tmpAC = ini.INIRead(fName, "Package", "AC1")
            tmpAC = Trim(tmpAC)
            tmpNR = Mid(tmpAC, 1, 1)
            If IsNumeric(tmpNR) Then
                ' An empty entry gives an empty first character, which IsNumeric rejects, so AC_Nr
                ' becomes 0 and the type is empty as well.
                If CDbl(tmpNR) >= 0 And CDbl(tmpNR) < 5 Then
                    Packages(0).AC_Nr = CInt(tmpNR)
                Else
                    Packages(0).AC_Nr = 0
                End If
            Else
                Packages(0).AC_Nr = 0
            End If

            ' Mid starts at the second character and asks for the full length; Mid accepts a
            ' length that runs past the end, so this takes everything after the first character.
            tmpTyp = Mid(tmpAC, 2, tmpAC.Length)
            Packages(0).AC_Type = Trim(tmpTyp)


            ' AC2 to AC5 go through the same steps into Packages(1) to Packages(4); all five share
            ' one Try, so a failure on one of them stops the later ones.
            tmpAC = ini.INIRead(fName, "Package", "AC2")
            tmpAC = Trim(tmpAC)
            tmpNR = Mid(tmpAC, 1, 1)
            If IsNumeric(tmpNR) Then
                If CDbl(tmpNR) >= 0 And CDbl(tmpNR) < 5 Then
                    Packages(1).AC_Nr = CInt(tmpNR)
                Else
                    Packages(1).AC_Nr = 0
                End If
            Else
                Packages(1).AC_Nr = 0
            End If
            tmpTyp = Mid(tmpAC, 2, tmpAC.Length)
            Packages(1).AC_Type = Trim(tmpTyp)


            tmpAC = ini.INIRead(fName, "Package", "AC3")
            tmpAC = Trim(tmpAC)
            tmpNR = Mid(tmpAC, 1, 1)
            If IsNumeric(tmpNR) Then
                If CDbl(tmpNR) >= 0 And CDbl(tmpNR) < 5 Then
                    Packages(2).AC_Nr = CInt(tmpNR)
                Else
                    Packages(2).AC_Nr = 0
                End If
            Else
                Packages(2).AC_Nr = 0
            End If
            tmpTyp = Mid(tmpAC, 2, tmpAC.Length)
            Packages(2).AC_Type = Trim(tmpTyp)


            tmpAC = ini.INIRead(fName, "Package", "AC4")
            tmpAC = Trim(tmpAC)
            tmpNR = Mid(tmpAC, 1, 1)
            If IsNumeric(tmpNR) Then
                If CDbl(tmpNR) >= 0 And CDbl(tmpNR) < 5 Then
                    Packages(3).AC_Nr = CInt(tmpNR)
                Else
                    Packages(3).AC_Nr = 0
                End If
            Else
                Packages(3).AC_Nr = 0
            End If
            tmpTyp = Mid(tmpAC, 2, tmpAC.Length)
            Packages(3).AC_Type = Trim(tmpTyp)

            tmpAC = ini.INIRead(fName, "Package", "AC5")
            tmpAC = Trim(tmpAC)
            tmpNR = Mid(tmpAC, 1, 1)
            If IsNumeric(tmpNR) Then
                If CDbl(tmpNR) >= 0 And CDbl(tmpNR) < 5 Then
                    Packages(4).AC_Nr = CInt(tmpNR)
                Else
                    Packages(4).AC_Nr = 0
                End If
            Else
                Packages(4).AC_Nr = 0
            End If
            tmpTyp = Mid(tmpAC, 2, tmpAC.Length)
            Packages(4).AC_Type = Trim(tmpTyp)
        Catch ex As Exception

        End Try

        'in the data card there is nothing about the UHF frequencies, but maybe in VRT file (NOE function)
        'this turned out to be obsolete.
        Try
            ' UHF1 to UHF5 are assigned as read, with no checks; how each value is stored depends
            ' on the type of the UHF member.
            Packages(0).UHF = ini.INIRead(fName, "Package", "UHF1")
            Packages(1).UHF = ini.INIRead(fName, "Package", "UHF2")
            Packages(2).UHF = ini.INIRead(fName, "Package", "UHF3")
            Packages(3).UHF = ini.INIRead(fName, "Package", "UHF4")
            Packages(4).UHF = ini.INIRead(fName, "Package", "UHF5")
        Catch ex As Exception

        End Try


        ' VHF, IDM, TCN and Task follow the same pattern, each group in its own Try.
        Try
            Packages(0).VHF = ini.INIRead(fName, "Package", "VHF1")
            Packages(1).VHF = ini.INIRead(fName, "Package", "VHF2")
            Packages(2).VHF = ini.INIRead(fName, "Package", "VHF3")
            Packages(3).VHF = ini.INIRead(fName, "Package", "VHF4")
            Packages(4).VHF = ini.INIRead(fName, "Package", "VHF5")
        Catch ex As Exception

        End Try
        'Everyone needs the same IDM frequency, so if there is only one in the data card for each aircraft, assume that it is the same for all...
        Try
            ' Each IDM key is read into its own package entry on its own.
            Packages(0).IDM = ini.INIRead(fName, "Package", "IDM1")
            Packages(1).IDM = ini.INIRead(fName, "Package", "IDM2")
            Packages(2).IDM = ini.INIRead(fName, "Package", "IDM3")
            Packages(3).IDM = ini.INIRead(fName, "Package", "IDM4")
            Packages(4).IDM = ini.INIRead(fName, "Package", "IDM5")
        Catch ex As Exception

        End Try

        Try
            Packages(0).TCN = ini.INIRead(fName, "Package", "TCN1")
            Packages(1).TCN = ini.INIRead(fName, "Package", "TCN2")
            Packages(2).TCN = ini.INIRead(fName, "Package", "TCN3")
            Packages(3).TCN = ini.INIRead(fName, "Package", "TCN4")
            Packages(4).TCN = ini.INIRead(fName, "Package", "TCN5")
        Catch ex As Exception

        End Try
        Try
            Packages(0).Task = ini.INIRead(fName, "Package", "Task1")
            Packages(1).Task = ini.INIRead(fName, "Package", "Task2")
            Packages(2).Task = ini.INIRead(fName, "Package", "Task3")
            Packages(3).Task = ini.INIRead(fName, "Package", "Task4")
            Packages(4).Task = ini.INIRead(fName, "Package", "Task5")
        Catch ex As Exception

        End Try


        'what is the aircraft in the select flight (every package consists of 2-4 aircrafts, and the data cards integrate the different flights)
        strAC1 = lblAC1.Text
        ' The aircraft types are taken from the lblAC1 to lblAC5 label texts as they stand now,
        ' not from the AC keys just parsed into Packages.
        strAC2 = lblAC2.Text
        strAC3 = lblAC3.Text
        strAC4 = lblAC4.Text
        strAC5 = lblAC5.Text

        'smae as above....
        If strAC1.Length > 4 Then
            ' A text longer than four characters loses its first character and is trimmed, so 3
            ' F-16C becomes F-16C. A text of four characters or fewer, such as F-16, is used
            ' unchanged.
            strAC1 = Mid(strAC1, 2, strAC1.Length - 1)
            strAC1 = Trim(strAC1)
        End If
        If strAC2.Length > 4 Then
            strAC2 = Mid(strAC2, 2, strAC2.Length - 1)
            strAC2 = Trim(strAC2)
        End If
        If strAC3.Length > 4 Then
            strAC3 = Mid(strAC3, 2, strAC3.Length - 1)
            strAC3 = Trim(strAC3)
        End If
        If strAC4.Length > 4 Then
            strAC4 = Mid(strAC4, 2, strAC4.Length - 1)
            strAC4 = Trim(strAC4)
        End If
        If strAC5.Length > 4 Then
            strAC5 = Mid(strAC5, 2, strAC5.Length - 1)
            strAC5 = Trim(strAC5)
        End If

        ' The selected flight chooses both the checked callsign radio button and the aircraft
        ' type; a number outside 1 to 5 falls back to the first, which is also the value strType
        ' starts with.
        Dim strType As String = strAC1
        Select Case intAircraft
            Case 1
                rbnCallsign1.Checked = True
                strType = strAC1
            Case 2
                rbnCallsign2.Checked = True
                strType = strAC2
            Case 3
                rbnCallsign3.Checked = True
                strType = strAC3
            Case 4
                rbnCallsign4.Checked = True
                strType = strAC4
            Case 5
                rbnCallsign5.Checked = True
                strType = strAC5
            Case Else
                rbnCallsign1.Checked = True
                strType = strAC1
        End Select
        ' Windows keeps a combo's selection when the item is not in its list; Mono sets it to -1.
        If fclsMain.cntPerformance.cboType.Items.Contains(strType) Then fclsMain.cntPerformance.cboType.SelectedItem = strType


        'now the times for the flights
        Try
            ' Take-off, push, push altitude and target times are read per package entry from
            ' ToTime, PushTime, PushAlt and TOT with the suffixes 1 to 5, each group in its own
            ' Try.
            Packages(0).TakeOffTime = ini.INIRead(fName, "Package", "ToTime1")
            Packages(1).TakeOffTime = ini.INIRead(fName, "Package", "ToTime2")
            Packages(2).TakeOffTime = ini.INIRead(fName, "Package", "ToTime3")
            Packages(3).TakeOffTime = ini.INIRead(fName, "Package", "ToTime4")
            Packages(4).TakeOffTime = ini.INIRead(fName, "Package", "ToTime5")
        Catch ex As Exception

        End Try

        'push time
        Try
            Packages(0).PushTime = ini.INIRead(fName, "Package", "PushTime1")
            Packages(1).PushTime = ini.INIRead(fName, "Package", "PushTime2")
            Packages(2).PushTime = ini.INIRead(fName, "Package", "PushTime3")
            Packages(3).PushTime = ini.INIRead(fName, "Package", "PushTime4")
            Packages(4).PushTime = ini.INIRead(fName, "Package", "PushTime5")
        Catch ex As Exception

        End Try

        Try
            Packages(0).PushAlt = ini.INIRead(fName, "Package", "PushAlt1")
            Packages(1).PushAlt = ini.INIRead(fName, "Package", "PushAlt2")
            Packages(2).PushAlt = ini.INIRead(fName, "Package", "PushAlt3")
            Packages(3).PushAlt = ini.INIRead(fName, "Package", "PushAlt4")
            Packages(4).PushAlt = ini.INIRead(fName, "Package", "PushAlt5")
        Catch ex As Exception

        End Try

        Try
            Packages(0).TargetTime = ini.INIRead(fName, "Package", "TOT1")
            Packages(1).TargetTime = ini.INIRead(fName, "Package", "TOT2")
            Packages(2).TargetTime = ini.INIRead(fName, "Package", "TOT3")
            Packages(3).TargetTime = ini.INIRead(fName, "Package", "TOT4")
            Packages(4).TargetTime = ini.INIRead(fName, "Package", "TOT5")
        Catch ex As Exception

        End Try

        'is there a swing?
        Dim strSwing As String
        ' strMap is reused for each Map key read near the end; the three strMap... locals keep the
        ' location and zoom texts until they are checked.
        Dim strMap As String
        Dim strMapLocX As String
        Dim strMapLocY As String
        Dim strMapZoom As String


        ' Swing is trimmed and compared case-sensitively with True, true and 1 only, so TRUE
        ' counts as any other text. Those three set blnSwingFlpn to False; any other value, empty
        ' included, sets it to True. SetSwingFltpln is called after the flag is in place.
        strSwing = ini.INIRead(fName, "Flightplan", "Swing")
        strSwing = Trim(strSwing)

        If strSwing = "True" Or strSwing = "true" Or strSwing = "1" Then
            blnSwingFlpn = False
        Else
            blnSwingFlpn = True
        End If

        SetSwingFltpln()

        'if action is checked, load the information from the database (PC)
        If chbAction.Checked = True Then
            ' Each flight plan column is read only when its check box is ticked; an unticked box
            ' leaves the 24 labels or text boxes of that column as they are. Row n reads the key
            ' with suffix n, so Action7 goes to lblAction7.
            Try
                lblAction1.Text = ini.INIRead(fName, "Flightplan", "Action1")
                lblAction2.Text = ini.INIRead(fName, "Flightplan", "Action2")
                lblAction3.Text = ini.INIRead(fName, "Flightplan", "Action3")
                lblAction4.Text = ini.INIRead(fName, "Flightplan", "Action4")
                lblAction5.Text = ini.INIRead(fName, "Flightplan", "Action5")
                lblAction6.Text = ini.INIRead(fName, "Flightplan", "Action6")
                lblAction7.Text = ini.INIRead(fName, "Flightplan", "Action7")
                lblAction8.Text = ini.INIRead(fName, "Flightplan", "Action8")
                lblAction9.Text = ini.INIRead(fName, "Flightplan", "Action9")
                lblAction10.Text = ini.INIRead(fName, "Flightplan", "Action10")
                lblAction11.Text = ini.INIRead(fName, "Flightplan", "Action11")
                lblAction12.Text = ini.INIRead(fName, "Flightplan", "Action12")
                lblAction13.Text = ini.INIRead(fName, "Flightplan", "Action13")
                lblAction14.Text = ini.INIRead(fName, "Flightplan", "Action14")
                lblAction15.Text = ini.INIRead(fName, "Flightplan", "Action15")
                lblAction16.Text = ini.INIRead(fName, "Flightplan", "Action16")
                lblAction17.Text = ini.INIRead(fName, "Flightplan", "Action17")
                lblAction18.Text = ini.INIRead(fName, "Flightplan", "Action18")
                lblAction19.Text = ini.INIRead(fName, "Flightplan", "Action19")
                lblAction20.Text = ini.INIRead(fName, "Flightplan", "Action20")
                lblAction21.Text = ini.INIRead(fName, "Flightplan", "Action21")
                lblAction22.Text = ini.INIRead(fName, "Flightplan", "Action22")
                lblAction23.Text = ini.INIRead(fName, "Flightplan", "Action23")
                lblAction24.Text = ini.INIRead(fName, "Flightplan", "Action24")

            Catch ex As Exception

            End Try
        End If

        ' The TOS column follows the same rule; its box may have been cleared above when the
        ' campaign flag could not be read.
        If chbTos.Checked = True Then
            Try

                lblTOS1.Text = ini.INIRead(fName, "Flightplan", "TOS1")
                lblTOS2.Text = ini.INIRead(fName, "Flightplan", "TOS2")
                lblTOS3.Text = ini.INIRead(fName, "Flightplan", "TOS3")
                lblTOS4.Text = ini.INIRead(fName, "Flightplan", "TOS4")
                lblTOS5.Text = ini.INIRead(fName, "Flightplan", "TOS5")
                lblTOS6.Text = ini.INIRead(fName, "Flightplan", "TOS6")
                lblTOS7.Text = ini.INIRead(fName, "Flightplan", "TOS7")
                lblTOS8.Text = ini.INIRead(fName, "Flightplan", "TOS8")
                lblTOS9.Text = ini.INIRead(fName, "Flightplan", "TOS9")
                lblTOS10.Text = ini.INIRead(fName, "Flightplan", "TOS10")
                lblTOS11.Text = ini.INIRead(fName, "Flightplan", "TOS11")
                lblTOS12.Text = ini.INIRead(fName, "Flightplan", "TOS12")
                lblTOS13.Text = ini.INIRead(fName, "Flightplan", "TOS13")
                lblTOS14.Text = ini.INIRead(fName, "Flightplan", "TOS14")
                lblTOS15.Text = ini.INIRead(fName, "Flightplan", "TOS15")
                lblTOS16.Text = ini.INIRead(fName, "Flightplan", "TOS16")
                lblTOS17.Text = ini.INIRead(fName, "Flightplan", "TOS17")
                lblTOS18.Text = ini.INIRead(fName, "Flightplan", "TOS18")
                lblTOS19.Text = ini.INIRead(fName, "Flightplan", "TOS19")
                lblTOS20.Text = ini.INIRead(fName, "Flightplan", "TOS20")
                lblTOS21.Text = ini.INIRead(fName, "Flightplan", "TOS21")
                lblTOS22.Text = ini.INIRead(fName, "Flightplan", "TOS22")
                lblTOS23.Text = ini.INIRead(fName, "Flightplan", "TOS23")
                lblTOS24.Text = ini.INIRead(fName, "Flightplan", "TOS24")
            Catch ex As Exception

            End Try
        End If

        ' Headings are read under the same rule into lblHdg1 to lblHdg24.
        If chbHdg.Checked = True Then
            Try
                lblHdg1.Text = ini.INIRead(fName, "Flightplan", "HDG1")
                lblHdg2.Text = ini.INIRead(fName, "Flightplan", "HDG2")
                lblHdg3.Text = ini.INIRead(fName, "Flightplan", "HDG3")
                lblHdg4.Text = ini.INIRead(fName, "Flightplan", "HDG4")
                lblHdg5.Text = ini.INIRead(fName, "Flightplan", "HDG5")
                lblHdg6.Text = ini.INIRead(fName, "Flightplan", "HDG6")
                lblHdg7.Text = ini.INIRead(fName, "Flightplan", "HDG7")
                lblHdg8.Text = ini.INIRead(fName, "Flightplan", "HDG8")
                lblHdg9.Text = ini.INIRead(fName, "Flightplan", "HDG9")
                lblHdg10.Text = ini.INIRead(fName, "Flightplan", "HDG10")
                lblHdg11.Text = ini.INIRead(fName, "Flightplan", "HDG11")
                lblHdg12.Text = ini.INIRead(fName, "Flightplan", "HDG12")
                lblHdg13.Text = ini.INIRead(fName, "Flightplan", "HDG13")
                lblHdg14.Text = ini.INIRead(fName, "Flightplan", "HDG14")
                lblHdg15.Text = ini.INIRead(fName, "Flightplan", "HDG15")
                lblHdg16.Text = ini.INIRead(fName, "Flightplan", "HDG16")
                lblHdg17.Text = ini.INIRead(fName, "Flightplan", "HDG17")
                lblHdg18.Text = ini.INIRead(fName, "Flightplan", "HDG18")
                lblHdg19.Text = ini.INIRead(fName, "Flightplan", "HDG19")
                lblHdg20.Text = ini.INIRead(fName, "Flightplan", "HDG20")
                lblHdg21.Text = ini.INIRead(fName, "Flightplan", "HDG21")
                lblHdg22.Text = ini.INIRead(fName, "Flightplan", "HDG22")
                lblHdg23.Text = ini.INIRead(fName, "Flightplan", "HDG23")
                lblHdg24.Text = ini.INIRead(fName, "Flightplan", "HDG24")
            Catch ex As Exception

            End Try
        End If

        ' Distances are read under the same rule into lblDist1 to lblDist24.
        If chbDist.Checked = True Then
            Try
                lblDist1.Text = ini.INIRead(fName, "Flightplan", "Dist1")
                lblDist2.Text = ini.INIRead(fName, "Flightplan", "Dist2")
                lblDist3.Text = ini.INIRead(fName, "Flightplan", "Dist3")
                lblDist4.Text = ini.INIRead(fName, "Flightplan", "Dist4")
                lblDist5.Text = ini.INIRead(fName, "Flightplan", "Dist5")
                lblDist6.Text = ini.INIRead(fName, "Flightplan", "Dist6")
                lblDist7.Text = ini.INIRead(fName, "Flightplan", "Dist7")
                lblDist8.Text = ini.INIRead(fName, "Flightplan", "Dist8")
                lblDist9.Text = ini.INIRead(fName, "Flightplan", "Dist9")
                lblDist10.Text = ini.INIRead(fName, "Flightplan", "Dist10")
                lblDist11.Text = ini.INIRead(fName, "Flightplan", "Dist11")
                lblDist12.Text = ini.INIRead(fName, "Flightplan", "Dist12")
                lblDist13.Text = ini.INIRead(fName, "Flightplan", "Dist13")
                lblDist14.Text = ini.INIRead(fName, "Flightplan", "Dist14")
                lblDist15.Text = ini.INIRead(fName, "Flightplan", "Dist15")
                lblDist16.Text = ini.INIRead(fName, "Flightplan", "Dist16")
                lblDist17.Text = ini.INIRead(fName, "Flightplan", "Dist17")
                lblDist18.Text = ini.INIRead(fName, "Flightplan", "Dist18")
                lblDist19.Text = ini.INIRead(fName, "Flightplan", "Dist19")
                lblDist20.Text = ini.INIRead(fName, "Flightplan", "Dist20")
                lblDist21.Text = ini.INIRead(fName, "Flightplan", "Dist21")
                lblDist22.Text = ini.INIRead(fName, "Flightplan", "Dist22")
                lblDist23.Text = ini.INIRead(fName, "Flightplan", "Dist23")
                lblDist24.Text = ini.INIRead(fName, "Flightplan", "Dist24")
            Catch ex As Exception

            End Try
        End If

        ' Altitudes are read under the same rule into lblAlt1 to lblAlt24.
        If chbAlt.Checked = True Then
            Try
                lblAlt1.Text = ini.INIRead(fName, "Flightplan", "Alt1")
                lblAlt2.Text = ini.INIRead(fName, "Flightplan", "Alt2")
                lblAlt3.Text = ini.INIRead(fName, "Flightplan", "Alt3")
                lblAlt4.Text = ini.INIRead(fName, "Flightplan", "Alt4")
                lblAlt5.Text = ini.INIRead(fName, "Flightplan", "Alt5")
                lblAlt6.Text = ini.INIRead(fName, "Flightplan", "Alt6")
                lblAlt7.Text = ini.INIRead(fName, "Flightplan", "Alt7")
                lblAlt8.Text = ini.INIRead(fName, "Flightplan", "Alt8")
                lblAlt9.Text = ini.INIRead(fName, "Flightplan", "Alt9")
                lblAlt10.Text = ini.INIRead(fName, "Flightplan", "Alt10")
                lblAlt11.Text = ini.INIRead(fName, "Flightplan", "Alt11")
                lblAlt12.Text = ini.INIRead(fName, "Flightplan", "Alt12")
                lblAlt13.Text = ini.INIRead(fName, "Flightplan", "Alt13")
                lblAlt14.Text = ini.INIRead(fName, "Flightplan", "Alt14")
                lblAlt15.Text = ini.INIRead(fName, "Flightplan", "Alt15")
                lblAlt16.Text = ini.INIRead(fName, "Flightplan", "Alt16")
                lblAlt17.Text = ini.INIRead(fName, "Flightplan", "Alt17")
                lblAlt18.Text = ini.INIRead(fName, "Flightplan", "Alt18")
                lblAlt19.Text = ini.INIRead(fName, "Flightplan", "Alt19")
                lblAlt20.Text = ini.INIRead(fName, "Flightplan", "Alt20")
                lblAlt21.Text = ini.INIRead(fName, "Flightplan", "Alt21")
                lblAlt22.Text = ini.INIRead(fName, "Flightplan", "Alt22")
                lblAlt23.Text = ini.INIRead(fName, "Flightplan", "Alt23")
                lblAlt24.Text = ini.INIRead(fName, "Flightplan", "Alt24")
            Catch ex As Exception

            End Try

        End If


        ' Kias values go into text boxes rather than labels; their check box is not cleared by the
        ' campaign Catch above.
        If chbKias.Checked = True Then
            Try
                txtKias1.Text = ini.INIRead(fName, "Flightplan", "Kias1")
                txtKias2.Text = ini.INIRead(fName, "Flightplan", "Kias2")
                txtKias3.Text = ini.INIRead(fName, "Flightplan", "Kias3")
                txtKias4.Text = ini.INIRead(fName, "Flightplan", "Kias4")
                txtKias5.Text = ini.INIRead(fName, "Flightplan", "Kias5")
                txtKias6.Text = ini.INIRead(fName, "Flightplan", "Kias6")
                txtKias7.Text = ini.INIRead(fName, "Flightplan", "Kias7")
                txtKias8.Text = ini.INIRead(fName, "Flightplan", "Kias8")
                txtKias9.Text = ini.INIRead(fName, "Flightplan", "Kias9")
                txtKias10.Text = ini.INIRead(fName, "Flightplan", "Kias10")
                txtKias11.Text = ini.INIRead(fName, "Flightplan", "Kias11")
                txtKias12.Text = ini.INIRead(fName, "Flightplan", "Kias12")
                txtKias13.Text = ini.INIRead(fName, "Flightplan", "Kias13")
                txtKias14.Text = ini.INIRead(fName, "Flightplan", "Kias14")
                txtKias15.Text = ini.INIRead(fName, "Flightplan", "Kias15")
                txtKias16.Text = ini.INIRead(fName, "Flightplan", "Kias16")
                txtKias17.Text = ini.INIRead(fName, "Flightplan", "Kias17")
                txtKias18.Text = ini.INIRead(fName, "Flightplan", "Kias18")
                txtKias19.Text = ini.INIRead(fName, "Flightplan", "Kias19")
                txtKias20.Text = ini.INIRead(fName, "Flightplan", "Kias20")
                txtKias21.Text = ini.INIRead(fName, "Flightplan", "Kias21")
                txtKias22.Text = ini.INIRead(fName, "Flightplan", "Kias22")
                txtKias23.Text = ini.INIRead(fName, "Flightplan", "Kias23")
                txtKias24.Text = ini.INIRead(fName, "Flightplan", "Kias24")
            Catch ex As Exception

            End Try

        End If

        ' EnableSpeed runs after the Kias column whether it was read or not.
        EnableSpeed()

        ' Fuel and formation values also go into text boxes and are read only when their boxes are
        ' ticked.
        If chbFuel.Checked = True Then
            Try

                txtFuel1.Text = ini.INIRead(fName, "Flightplan", "Fuel1")
                txtFuel2.Text = ini.INIRead(fName, "Flightplan", "Fuel2")
                txtFuel3.Text = ini.INIRead(fName, "Flightplan", "Fuel3")
                txtFuel4.Text = ini.INIRead(fName, "Flightplan", "Fuel4")
                txtFuel5.Text = ini.INIRead(fName, "Flightplan", "Fuel5")
                txtFuel6.Text = ini.INIRead(fName, "Flightplan", "Fuel6")
                txtFuel7.Text = ini.INIRead(fName, "Flightplan", "Fuel7")
                txtFuel8.Text = ini.INIRead(fName, "Flightplan", "Fuel8")
                txtFuel9.Text = ini.INIRead(fName, "Flightplan", "Fuel9")
                txtFuel10.Text = ini.INIRead(fName, "Flightplan", "Fuel10")
                txtFuel11.Text = ini.INIRead(fName, "Flightplan", "Fuel11")
                txtFuel12.Text = ini.INIRead(fName, "Flightplan", "Fuel12")
                txtFuel13.Text = ini.INIRead(fName, "Flightplan", "Fuel13")
                txtFuel14.Text = ini.INIRead(fName, "Flightplan", "Fuel14")
                txtFuel15.Text = ini.INIRead(fName, "Flightplan", "Fuel15")
                txtFuel16.Text = ini.INIRead(fName, "Flightplan", "Fuel16")
                txtFuel17.Text = ini.INIRead(fName, "Flightplan", "Fuel17")
                txtFuel18.Text = ini.INIRead(fName, "Flightplan", "Fuel18")
                txtFuel19.Text = ini.INIRead(fName, "Flightplan", "Fuel19")
                txtFuel20.Text = ini.INIRead(fName, "Flightplan", "Fuel20")
                txtFuel21.Text = ini.INIRead(fName, "Flightplan", "Fuel21")
                txtFuel22.Text = ini.INIRead(fName, "Flightplan", "Fuel22")
                txtFuel23.Text = ini.INIRead(fName, "Flightplan", "Fuel23")
                txtFuel24.Text = ini.INIRead(fName, "Flightplan", "Fuel24")
            Catch ex As Exception

            End Try


        End If

        If chbFormation.Checked = True Then
            Try
                txtFormation1.Text = ini.INIRead(fName, "Flightplan", "Formation1")
                txtFormation2.Text = ini.INIRead(fName, "Flightplan", "Formation2")
                txtFormation3.Text = ini.INIRead(fName, "Flightplan", "Formation3")
                txtFormation4.Text = ini.INIRead(fName, "Flightplan", "Formation4")
                txtFormation5.Text = ini.INIRead(fName, "Flightplan", "Formation5")
                txtFormation6.Text = ini.INIRead(fName, "Flightplan", "Formation6")
                txtFormation7.Text = ini.INIRead(fName, "Flightplan", "Formation7")
                txtFormation8.Text = ini.INIRead(fName, "Flightplan", "Formation8")
                txtFormation9.Text = ini.INIRead(fName, "Flightplan", "Formation9")
                txtFormation10.Text = ini.INIRead(fName, "Flightplan", "Formation10")
                txtFormation11.Text = ini.INIRead(fName, "Flightplan", "Formation11")
                txtFormation12.Text = ini.INIRead(fName, "Flightplan", "Formation12")
                txtFormation13.Text = ini.INIRead(fName, "Flightplan", "Formation13")
                txtFormation14.Text = ini.INIRead(fName, "Flightplan", "Formation14")
                txtFormation15.Text = ini.INIRead(fName, "Flightplan", "Formation15")
                txtFormation16.Text = ini.INIRead(fName, "Flightplan", "Formation16")
                txtFormation17.Text = ini.INIRead(fName, "Flightplan", "Formation17")
                txtFormation18.Text = ini.INIRead(fName, "Flightplan", "Formation18")
                txtFormation19.Text = ini.INIRead(fName, "Flightplan", "Formation19")
                txtFormation20.Text = ini.INIRead(fName, "Flightplan", "Formation20")
                txtFormation21.Text = ini.INIRead(fName, "Flightplan", "Formation21")
                txtFormation22.Text = ini.INIRead(fName, "Flightplan", "Formation22")
                txtFormation23.Text = ini.INIRead(fName, "Flightplan", "Formation23")
                txtFormation24.Text = ini.INIRead(fName, "Flightplan", "Formation24")
            Catch ex As Exception

            End Try


        End If

        ' EnableFuel runs after both the fuel and the formation columns, whether or not either was
        ' read.
        EnableFuel()
        '**************************************************************************************************************
        'this part has to do with the Loadout

        Try
            ' Station n goes to LoadoutTable(n - 1). Val reads empty or non-numeric text as 0,
            ' so such an entry becomes 0 and every later station and count is still read.
            fclsMain.LoadoutTable(0).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station1")))
            fclsMain.LoadoutTable(1).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station2")))
            fclsMain.LoadoutTable(2).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station3")))
            fclsMain.LoadoutTable(3).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station4")))
            fclsMain.LoadoutTable(4).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station5")))
            fclsMain.LoadoutTable(5).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station6")))
            fclsMain.LoadoutTable(6).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station7")))
            fclsMain.LoadoutTable(7).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station8")))
            fclsMain.LoadoutTable(8).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station9")))
            fclsMain.LoadoutTable(9).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station10")))
            fclsMain.LoadoutTable(10).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station11")))
            fclsMain.LoadoutTable(11).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station12")))
            fclsMain.LoadoutTable(12).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station13")))
            fclsMain.LoadoutTable(13).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station14")))
            fclsMain.LoadoutTable(14).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station15")))
            fclsMain.LoadoutTable(15).WeaponID = CInt(Val(ini.INIRead(fName, "Loadout", "Station16")))

            ' Counts use the same Val and CInt path: 2 gives 2, 2.6 gives 3 after CInt rounds, and
            ' 4x gives 4 because Val stops at the first character it cannot read. LoadoutTable
            ' needs at least 16 entries; an index past its end throws and the empty Catch skips
            ' the rest of the loadout reads.
            fclsMain.LoadoutTable(0).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count1")))
            fclsMain.LoadoutTable(1).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count2")))
            fclsMain.LoadoutTable(2).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count3")))
            fclsMain.LoadoutTable(3).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count4")))
            fclsMain.LoadoutTable(4).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count5")))
            fclsMain.LoadoutTable(5).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count6")))
            fclsMain.LoadoutTable(6).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count7")))
            fclsMain.LoadoutTable(7).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count8")))
            fclsMain.LoadoutTable(8).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count9")))
            fclsMain.LoadoutTable(9).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count10")))
            fclsMain.LoadoutTable(10).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count11")))
            fclsMain.LoadoutTable(11).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count12")))
            fclsMain.LoadoutTable(12).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count13")))
            fclsMain.LoadoutTable(13).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count14")))
            fclsMain.LoadoutTable(14).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count15")))
            fclsMain.LoadoutTable(15).WeaponCount = CInt(Val(ini.INIRead(fName, "Loadout", "Count16")))


        Catch ex As Exception

        End Try


        ' ALOWLeave, MSLLeave and BingoLeave are each called straight after their box is filled,
        ' so they work on the text just loaded; SetFuel and Joker are filled before BingoLeave
        ' runs.
        txtALOW.Text = ini.INIRead(fName, "Loadout", "ALOW")
        ALOWLeave()
        txtMSL.Text = ini.INIRead(fName, "Loadout", "MSL")
        MSLLeave()

        txtSetFuel.Text = ini.INIRead(fName, "Loadout", "SetFuel")
        txtJoker.Text = ini.INIRead(fName, "Loadout", "Joker")
        txtBingo.Text = ini.INIRead(fName, "Loadout", "Bingo")
        BingoLeave()

        Dim strPitch As String
        Dim intAALPitch As Integer
        Dim strAALPower As String
        strPitch = ini.INIRead(fName, "Loadout", "Pitch")

        ' Pitch is used only when numeric and, compared as a number, between 8 and 13: 10 selects
        ' the item 10 in cboPitch, while 14 or plain text leaves the combo as it is. CInt runs
        ' before the range test, so 9.5 passes and selects 10.
        If IsNumeric(strPitch) = True Then
            intAALPitch = CInt(strPitch)
            If strPitch >= 8 And strPitch <= 13 Then
                fclsMain.cntPerformance.cboPitch.SelectedItem = intAALPitch.ToString
            End If
        End If


        strAALPower = ini.INIRead(fName, "Loadout", "Power")
        ' Only the exact text MIL selects MIL; Full AB, an empty value and any other text all
        ' select Full AB.
        If strAALPower = "MIL" Then
            fclsMain.cntPerformance.cboPower.SelectedItem = "MIL"
        ElseIf strAALPower = "Full AB" Then
            fclsMain.cntPerformance.cboPower.SelectedItem = "Full AB"
        Else
            fclsMain.cntPerformance.cboPower.SelectedItem = "Full AB"
        End If

        '*******************************************************************************************************
        'this is the target station from DTC - to be continued to the next page


        txtTGT_Pri.Text = ini.INIRead(fName, "TGT", "Primary")
        txtDMPI_Pri.Text = ini.INIRead(fName, "TGT", "Pri_DMPI")
        ' The primary and secondary lat/long texts are kept in strPriLatLon and strSecLatLon as
        ' well as shown in their boxes.
        strPriLatLon = ini.INIRead(fName, "TGT", "Pri_LatLon")
        txtLatLong_Pri.Text = strPriLatLon
        txtTGT_Sec.Text = ini.INIRead(fName, "TGT", "Secondary")
        txtDMPI_Sec.Text = ini.INIRead(fName, "TGT", "Sec_DMPI")
        strSecLatLon = ini.INIRead(fName, "TGT", "Sec_LatLon")
        txtLatLong_Sec.Text = strSecLatLon

        ' The six EWS lines are copied straight into txtEws1 to txtEws6.
        txtEws1.Text = ini.INIRead(fName, "EWS", "Ews1")
        txtEws2.Text = ini.INIRead(fName, "EWS", "Ews2")
        txtEws3.Text = ini.INIRead(fName, "EWS", "Ews3")
        txtEws4.Text = ini.INIRead(fName, "EWS", "Ews4")
        txtEws5.Text = ini.INIRead(fName, "EWS", "Ews5")
        txtEws6.Text = ini.INIRead(fName, "EWS", "Ews6")


        Dim strAttack As String
        Dim theLength As Integer

        strAttack = ini.INIRead(fName, "Weapon", "Attack")
        ' Attack holds profile / mode. For PopUp / VIP the last slash is at index 6, Mid(1, 6)
        ' gives "PopUp " and the profile becomes PopUp, and Mid from position 8 gives " VIP",
        ' trimmed to VIP. With no slash, or a slash at index 0, the profile becomes None and the
        ' mode empty.
        theLength = strAttack.LastIndexOf("/")
        If theLength > 0 Then
            fclsMain.cntDTC.strProfile = Trim(Mid(strAttack, 1, theLength))
            strMode = Trim(Mid(strAttack, theLength + 2, strAttack.Length))
        Else
            fclsMain.cntDTC.strProfile = "None"
            strMode = ""
        End If

        'we will set the mode CCIP (selection in campnavoffsets
        If strMode = "" Then
            ' The mode maps to Modesel as empty 0, VIP 1, VRP 2; any other text also gives 0.
            fclsMain.CampNavOffsets.Modesel = 0
        ElseIf strMode = "VIP" Then
            fclsMain.CampNavOffsets.Modesel = 1
        ElseIf strMode = "VRP" Then
            fclsMain.CampNavOffsets.Modesel = 2
        Else
            fclsMain.CampNavOffsets.Modesel = 0
        End If

        Dim strWeapon As String
        Try
            ' Each Weapon key replaces its class field only when the text is not empty, so an
            ' empty key keeps the value left by an earlier card or elsewhere in the program. These
            ' fields reach the DTC controls only at the end, after the loadout dialog.
            strWeapon = ini.INIRead(fName, "Weapon", "WpnMode1")
            If strWeapon <> "" Then
                strSubMode1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnArmDly1")
            If strWeapon <> "" Then
                strArmDelay1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnBurstAlt1")
            If strWeapon <> "" Then
                strBurstAlt1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnFuse1")
            If strWeapon <> "" Then
                strFuse1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnSGLPAIR1")
            If strWeapon <> "" Then
                strSglPair1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnRipple1")
            If strWeapon <> "" Then
                strRipple1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnSpace1")
            If strWeapon <> "" Then
                strSpacing1 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnRelAngle1")
            If strWeapon <> "" Then
                strRelAngle1 = strWeapon
            End If
        Catch ex As Exception
            ' A failure in profile 1 shows a message box and skips the remaining profile 1 keys,
            ' but profile 2 is still read in its own Try.
            MessageBox.Show("Crash...Wpn Profile 1")
        End Try
        Try
            strWeapon = ini.INIRead(fName, "Weapon", "WpnMode2")
            If strWeapon <> "" Then
                strSubMode2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnArmDly2")
            If strWeapon <> "" Then
                strArmDelay2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnBurstAlt2")
            If strWeapon <> "" Then
                strBurstAlt2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnFuse2")
            If strWeapon <> "" Then
                strFuse2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnSGLPAIR2")
            If strWeapon <> "" Then
                strSglPair2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnRipple2")
            If strWeapon <> "" Then
                strRipple2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnSpace2")
            If strWeapon <> "" Then
                strSpacing2 = strWeapon
            End If
            strWeapon = ini.INIRead(fName, "Weapon", "WpnRelAngle2")
            If strWeapon <> "" Then
                strRelAngle2 = strWeapon
            End If
        Catch ex As Exception
            MessageBox.Show("Crash...Wpn Profile 2")
        End Try

        ' The Attack section is read only for the PopUp profile; any other profile leaves cntPopUp
        ' as it is.
        If fclsMain.cntDTC.strProfile = "PopUp" Then
            Try
                ' Type, Bomb and Ref are converted implicitly to Boolean; a value that cannot be
                ' read or converted falls back to True.
                fclsMain.cntPopUp.blnProfile = ini.INIRead(fName, "Attack", "Type")
            Catch ex As Exception
                fclsMain.cntPopUp.blnProfile = True
            End Try

            ' True shows the Up panel and names the profile Type 1; False shows the Down panel and
            ' names it Type 2.
            If fclsMain.cntPopUp.blnProfile = True Then
                fclsMain.cntPopUp.pnlProfile_Up.Visible = True
                fclsMain.cntPopUp.pnlProfile_Down.Visible = False
                fclsMain.cntPopUp.strProfile = "Type 1"
            Else
                fclsMain.cntPopUp.pnlProfile_Up.Visible = False
                fclsMain.cntPopUp.pnlProfile_Down.Visible = True
                fclsMain.cntPopUp.strProfile = "Type 2"
            End If

            Try
                fclsMain.cntPopUp.blnBomb = ini.INIRead(fName, "Attack", "Bomb")
            Catch ex As Exception
                fclsMain.cntPopUp.blnBomb = True
            End Try

            ' Bomb True means Low Drag with the Up panel, False means High Drag with the Down
            ' panel.
            If fclsMain.cntPopUp.blnBomb = True Then
                fclsMain.cntPopUp.pnlBomb_Up.Visible = True
                fclsMain.cntPopUp.pnlBomb_Down.Visible = False
                fclsMain.cntPopUp.strBomb = "Low Drag"
            Else
                fclsMain.cntPopUp.pnlBomb_Up.Visible = False
                fclsMain.cntPopUp.pnlBomb_Down.Visible = True
                fclsMain.cntPopUp.strBomb = "High Drag"
            End If


            Try
                fclsMain.cntPopUp.blnRef = ini.INIRead(fName, "Attack", "Ref")
            Catch ex As Exception
                fclsMain.cntPopUp.blnRef = True
            End Try

            If fclsMain.cntPopUp.blnRef Then
                fclsMain.cntPopUp.pnlProfile2_Up.Visible = True
                fclsMain.cntPopUp.pnlProfile2_Down.Visible = False
            Else
                fclsMain.cntPopUp.pnlProfile2_Up.Visible = False
                fclsMain.cntPopUp.pnlProfile2_Down.Visible = True
            End If
            ' Ref is called only after the Ref panels have been switched to match blnRef.
            fclsMain.cntPopUp.Ref()


            Dim strIngressAlt As String
            strIngressAlt = ini.INIRead(fName, "Attack", "IngAlt")
            If IsNumeric(strIngressAlt) Then
                ' Ingress altitude is kept in hundreds: 2500 puts 25 on the trackbar, and a
                ' non-numeric value puts 30. Each trackbar value below is followed by its Change
                ' call, so cntPopUp works on the new value before the next one is set.
                fclsMain.cntPopUp.trbIngressHeight.Value = CInt(strIngressAlt / 100)
            Else
                fclsMain.cntPopUp.trbIngressHeight.Value = 30
            End If

            fclsMain.cntPopUp.ChangeIngressHeight()

            Dim strDivingAngle As String
            Dim cutDA As String
            Dim intDivingAngle As Integer

            strDivingAngle = ini.INIRead(fName, "Attack", "DA")
            'this has to be done as a DA can be as well 10/20 for Marv14 or 10 for other sources
            'this is of no use here so we cut the rest of the string away and read only the number (10,20 in this case)
            cutDA = Mid(strDivingAngle, Math.Max(strDivingAngle.Length - 1, 1), 2)
            ' Mid takes the last two characters, from position Length - 1 but never below 1: 10/20
            ' gives 20, 15 gives 15, and a single 8 starts at 1 and gives 8. An empty value gives
            ' an empty string and leaves the trackbar unchanged.
            If IsNumeric(cutDA) Then
                intDivingAngle = CInt(cutDA)
                ' Dive angle, speed, tracking time, heading and VRP to PUP go onto their trackbars
                ' without a range check, so the card must hold numbers within each trackbar's
                ' Minimum and Maximum.
                fclsMain.cntPopUp.trbDiveAngle.Value = intDivingAngle
            End If

            fclsMain.cntPopUp.ChangeDiveAngle()

            Dim strSpeed As String
            Dim intSpeed As Integer
            strSpeed = ini.INIRead(fName, "Attack", "Spd")
            ' Speed is set only when numeric; other text leaves the trackbar as it is before
            ' ChangeSpeed runs.
            If IsNumeric(strSpeed) Then
                intSpeed = CInt(strSpeed)
                fclsMain.cntPopUp.trbSpeed.Value = intSpeed
            End If


            fclsMain.cntPopUp.ChangeSpeed()
            Dim strRelHeight As String
            strRelHeight = ini.INIRead(fName, "Attack", "RelHgt")

            If IsNumeric(strRelHeight) Then
                ' Release height is also kept in hundreds but is range-checked: 1500 gives 15 if
                ' that lies within the trackbar's Minimum and Maximum, and any number outside that
                ' range sets the Minimum. Non-numeric text leaves the trackbar unchanged.
                If strRelHeight / 100 >= fclsMain.cntPopUp.trbReleaseHeight.Minimum And strRelHeight / 100 <= fclsMain.cntPopUp.trbReleaseHeight.Maximum Then
                    fclsMain.cntPopUp.trbReleaseHeight.Value = CInt(strRelHeight / 100)
                Else
                    fclsMain.cntPopUp.trbReleaseHeight.Value = fclsMain.cntPopUp.trbReleaseHeight.Minimum
                End If
            End If

            fclsMain.cntPopUp.ChangeReleaseHeight()
            Dim strTrackingTime As String

            strTrackingTime = ini.INIRead(fName, "Attack", "TrackTime")
            ' Tracking time is used as read, with no scaling.
            If IsNumeric(strTrackingTime) Then
                fclsMain.cntPopUp.trbTrackingTime.Value = CInt(strTrackingTime)
            End If

            fclsMain.cntPopUp.ChangeTrackingTime()

            Dim strG As String
            strG = ini.INIRead(fName, "Attack", "G")
            ' Only the last character is kept and multiplied by 10 for the trackbar, so "6" gives
            ' 60. A value that ends in a non-digit leaves the trackbar unchanged. An empty value
            ' gives Mid a start of 1, so it reads as empty and leaves the trackbar unchanged too.
            strG = Mid(strG, Math.Max(strG.Length, 1), 1)
            If IsNumeric(strG) Then
                fclsMain.cntPopUp.trbG.Value = CInt(strG * 10)
            End If


            fclsMain.cntPopUp.ChangeG()

            Dim strTurn As String
            Dim strTurnDir As String
            Dim theTurn As Integer
            strTurn = ini.INIRead(fName, "Attack", "Turn")
            ' Turn is expected as "Direction / value": for "Right / 90" the slash is at index 6
            ' and Mid(1, 6) is "Right ". Only the exact text "Right" selects 1; anything else
            ' selects 0. With no slash the index is -1, and the length given to Mid is then 0, so
            ' the direction is empty and selects 0.
            theTurn = strTurn.LastIndexOf("/")

            strTurnDir = Mid(strTurn, 1, Math.Max(theTurn, 0))
            strTurnDir = Trim(strTurnDir)
            If strTurnDir = "Right" Then
                fclsMain.cntPopUp.trbTurn.Value = 1
            Else
                fclsMain.cntPopUp.trbTurn.Value = 0
            End If


            fclsMain.cntPopUp.ChangeTurn()

            'target heading
            Dim strTheHeading As String
            Dim intHeading As Integer
            ' The heading is set in whole numbers; CInt rounds a fractional text.
            strTheHeading = ini.INIRead(fName, "Attack", "Hdg")
            If IsNumeric(strTheHeading) Then
                intHeading = CInt(strTheHeading)
                fclsMain.cntPopUp.trbHeading.Value = intHeading

            End If


            fclsMain.cntPopUp.ChangeHeading()

            'VRP to PUP
            Dim theVRPToPup As String
            Dim intVrptoPup As Integer
            theVRPToPup = ini.INIRead(fName, "Attack", "VrpToPup")
            If IsNumeric(theVRPToPup) Then
                intVrptoPup = CInt(theVRPToPup)
                fclsMain.cntPopUp.trbVrpToPup.Value = intVrptoPup
            End If

            fclsMain.cntPopUp.ChangeVrpToPup()

            'waypoint
            Dim theWaypoint As String

            theWaypoint = ini.INIRead(fName, "Attack", "Stpt")
            If IsNumeric(theWaypoint) Then
                ' The steerpoint is used only when it is 1 to 24, and is then set on the PopUp,
                ' HADB and TOSS controls alike so all three show the same steerpoint; 0, 25 or
                ' text leave all three unchanged.
                If theWaypoint > 0 And theWaypoint < 25 Then
                    fclsMain.cntPopUp.numWaypoint.Value = CDec(theWaypoint)
                    fclsMain.cntHADB.numWaypoint.Value = CDec(theWaypoint)
                    fclsMain.cntTOSS.numWaypoint.Value = CDec(theWaypoint)

                End If

            End If

            Dim strZoom As String
            Dim intZoomValue As Integer

            strZoom = ini.INIRead(fName, "Attack", "Zoom")
            If IsNumeric(strZoom) Then
                ' A zoom between 0 and 100, compared as a number, sets the trackbar and calls
                ' ZoomLevel at once; outside that range neither happens.
                If strZoom >= 0 And strZoom <= 100 Then
                    intZoomValue = CInt(strZoom)
                    fclsMain.cntPopUp.trbZoom.Value = intZoomValue
                    fclsMain.cntPopUp.ZoomLevel()
                End If

            End If

        End If

        'Finally, one of the most important parts, the support.
        txtTanker1.Text = ini.INIRead(fName, "Support", "Tanker1")
        ' Each support entry (two tankers, AWACS, JSTAR, FAC) has name, TCN, UHF, Loc and Notes
        ' keys copied straight into matching text boxes, with no checks.
        txtTanker1_TCN.Text = ini.INIRead(fName, "Support", "Tanker1_TCN")
        txtTanker1_UHF.Text = ini.INIRead(fName, "Support", "Tanker1_UHF")
        txtTanker1_Loc.Text = ini.INIRead(fName, "Support", "Tanker1_Loc")
        txtTanker1_Notes.Text = ini.INIRead(fName, "Support", "Tanker1_Notes")

        txtTanker2.Text = ini.INIRead(fName, "Support", "Tanker2")
        txtTanker2_TCN.Text = ini.INIRead(fName, "Support", "Tanker2_TCN")
        txtTanker2_UHF.Text = ini.INIRead(fName, "Support", "Tanker2_UHF")
        txtTanker2_Loc.Text = ini.INIRead(fName, "Support", "Tanker2_Loc")
        txtTanker2_Notes.Text = ini.INIRead(fName, "Support", "Tanker2_Notes")

        txtAWACS.Text = ini.INIRead(fName, "Support", "AWACS")
        txtAWACS_TCN.Text = ini.INIRead(fName, "Support", "AWACS_TCN")
        txtAWACS_UHF.Text = ini.INIRead(fName, "Support", "AWACS_UHF")
        txtAWACS_Loc.Text = ini.INIRead(fName, "Support", "AWACS_Loc")
        txtAWACS_Notes.Text = ini.INIRead(fName, "Support", "AWACS_Notes")

        txtJSTAR.Text = ini.INIRead(fName, "Support", "JSTAR")
        txtJSTAR_TCN.Text = ini.INIRead(fName, "Support", "JSTAR_TCN")
        txtJSTAR_UHF.Text = ini.INIRead(fName, "Support", "JSTAR_UHF")
        txtJSTAR_Loc.Text = ini.INIRead(fName, "Support", "JSTAR_Loc")
        txtJSTAR_Notes.Text = ini.INIRead(fName, "Support", "JSTAR_Notes")

        txtFAC.Text = ini.INIRead(fName, "Support", "FAC")
        txtFAC_TCN.Text = ini.INIRead(fName, "Support", "FAC_TCN")
        txtFAC_UHF.Text = ini.INIRead(fName, "Support", "FAC_UHF")
        txtFAC_Loc.Text = ini.INIRead(fName, "Support", "FAC_Loc")
        txtFAC_Notes.Text = ini.INIRead(fName, "Support", "FAC_Notes")

        'more extras in this data card
        txtClass1.Text = ini.INIRead(fName, "Class", "Class1")
        ' The Class section fills four rows of Class, Mtr, Fr, Mar, Dr and Dor boxes; Roe and
        ' Extra have five boxes each. All are plain copies of the text read.
        txtClass2.Text = ini.INIRead(fName, "Class", "Class2")
        txtClass3.Text = ini.INIRead(fName, "Class", "Class3")
        txtClass4.Text = ini.INIRead(fName, "Class", "Class4")

        txtMtr1.Text = ini.INIRead(fName, "Class", "Mtr1")
        txtMtr2.Text = ini.INIRead(fName, "Class", "Mtr2")
        txtMtr3.Text = ini.INIRead(fName, "Class", "Mtr3")
        txtMtr4.Text = ini.INIRead(fName, "Class", "Mtr4")

        txtFr1.Text = ini.INIRead(fName, "Class", "Fr1")
        txtFr2.Text = ini.INIRead(fName, "Class", "Fr2")
        txtFr3.Text = ini.INIRead(fName, "Class", "Fr3")
        txtFr4.Text = ini.INIRead(fName, "Class", "Fr4")

        txtMar1.Text = ini.INIRead(fName, "Class", "Mar1")
        txtMar2.Text = ini.INIRead(fName, "Class", "Mar2")
        txtMar3.Text = ini.INIRead(fName, "Class", "Mar3")
        txtMar4.Text = ini.INIRead(fName, "Class", "Mar4")

        txtDr1.Text = ini.INIRead(fName, "Class", "Dr1")
        txtDr2.Text = ini.INIRead(fName, "Class", "Dr2")
        txtDr3.Text = ini.INIRead(fName, "Class", "Dr3")
        txtDr4.Text = ini.INIRead(fName, "Class", "Dr4")

        txtDor1.Text = ini.INIRead(fName, "Class", "Dor1")
        txtDor2.Text = ini.INIRead(fName, "Class", "Dor2")
        txtDor3.Text = ini.INIRead(fName, "Class", "Dor3")
        txtDor4.Text = ini.INIRead(fName, "Class", "Dor4")

        txtRoe1.Text = ini.INIRead(fName, "Roe", "Roe1")
        txtRoe2.Text = ini.INIRead(fName, "Roe", "Roe2")
        txtRoe3.Text = ini.INIRead(fName, "Roe", "Roe3")
        txtRoe4.Text = ini.INIRead(fName, "Roe", "Roe4")
        txtRoe5.Text = ini.INIRead(fName, "Roe", "Roe5")

        txtExtra1.Text = ini.INIRead(fName, "Extra", "Extra1")
        txtExtra2.Text = ini.INIRead(fName, "Extra", "Extra2")
        txtExtra3.Text = ini.INIRead(fName, "Extra", "Extra3")
        txtExtra4.Text = ini.INIRead(fName, "Extra", "Extra4")
        txtExtra5.Text = ini.INIRead(fName, "Extra", "Extra5")



        '**********************************************************************************************************


        strMap = ini.INIRead(fName, "Map", "LocX")
        ' The strMapLocX, strMapLocY and strMapZoom variables hold strings and are converted only after the
        ' IsNumeric checks below. A non-numeric entry keeps the current map point or zoom.
        strMapLocX = strMap
        strMap = ini.INIRead(fName, "Map", "LocY")
        strMapLocY = strMap
        strMap = ini.INIRead(fName, "Map", "Zoom")
        strMapZoom = strMap

        strMap = ini.INIRead(fName, "Map", "White")
        ' Only the exact texts True or 1 tick the main form's white map box; anything else, true
        ' in lower case included, clears it.
        If strMap = "True" Or strMap = "1" Then
            fclsMain.chbWhiteMap.CheckState = CheckState.Checked
        Else
            fclsMain.chbWhiteMap.CheckState = CheckState.Unchecked
        End If
        If IsNumeric(strMapLocX) Then
            ' Each map value changes only when numeric; CInt rounds a fractional coordinate, so
            ' 120.6 becomes 121, while the zoom keeps its fraction through CDbl.
            fclsMain.MapPoint.X = CInt(strMapLocX)
        End If
        If IsNumeric(strMapLocY) Then
            fclsMain.MapPoint.Y = CInt(strMapLocY)
        End If
        If IsNumeric(strMapZoom) Then
            fclsMain.MapZoom = CDbl(strMapZoom)
        End If

        ' ProgramFlow(False) runs only after all cntPopUp trackbars, panels and the map state have
        ' been set, and only for the PopUp profile.
        If fclsMain.cntDTC.strProfile = "PopUp" Then
            fclsMain.cntPopUp.ProgramFlow(False) ' this will trigger this ad choose the whole profile
        End If

        ' The loadout dialog is shown modally only while no mission is loaded, after
        ' fclsMain.LoadoutTable has been filled above; the method waits here until it closes.
        If fclsMain.blnMissionLoaded = False Then

            Dim frmLoadout As New fclsLoadout
            frmLoadout.Version = blnVersion
            frmLoadout.ShowDialog()
        End If


        ' The weapon fields read earlier reach the DTC controls only here, after the dialog.
        ' Sub-mode and SGL/PAIR are set through Text, the fuze through SelectedItem.
        fclsMain.cntDTC.cboP1_SubMode.Text = strSubMode1
        fclsMain.cntDTC.cboP1_Fuze.SelectedItem = strFuse1
        fclsMain.cntDTC.cboP1_SGL_PAIR.Text = strSglPair1

        If IsNumeric(strArmDelay1) Then
            ' Arm delay goes into CampAGB multiplied by 100 while the box shows the card's text:
            ' 0.5 gives 50 in C1_AD1 and 0.5 on screen. Burst altitude, release angle, ripple and
            ' spacing are stored as read once IsNumeric accepts them; non-numeric text changes
            ' neither CampAGB nor the box.
            fclsMain.CampAGB.Profile1.C1_AD1 = strArmDelay1 * 100
            fclsMain.cntDTC.mxtP1_C1_AD1.Text = strArmDelay1
        End If


        If IsNumeric(strBurstAlt1) Then
            fclsMain.CampAGB.Profile1.C2_BA = strBurstAlt1
            fclsMain.cntDTC.mxtP1_C2_BA.Text = strBurstAlt1
        End If

        If IsNumeric(strRelAngle1) Then
            fclsMain.CampAGB.Profile1.Release_Angle = strRelAngle1
            fclsMain.cntDTC.mxtP1_Angle.Text = strRelAngle1
        End If

        If IsNumeric(strRipple1) Then
            fclsMain.CampAGB.Profile1.Release_Pulse = strRipple1
            fclsMain.cntDTC.mxtP1_Pulse.Text = strRipple1
        End If

        If IsNumeric(strSpacing1) Then
            fclsMain.CampAGB.Profile1.Release_Spacing = strSpacing1
            fclsMain.cntDTC.mxtP1_Spacing.Text = strSpacing1
        End If
        ' Profile 2 goes through the same steps into CampAGB.Profile2 and the P2 controls; its arm
        ' delay box is mxtP2_C1_AD2, while the CampAGB member is still C1_AD1.
        fclsMain.cntDTC.cboP2_SubMode.Text = strSubMode2

        fclsMain.cntDTC.cboP2_Fuze.SelectedItem = strFuse2

        fclsMain.cntDTC.cboP2_SGL_PAIR.Text = strSglPair2


        If IsNumeric(strArmDelay2) Then
            ' As in profile 1, the stored arm delay is the card's value times 100, so 1.2 gives
            ' 120.
            fclsMain.CampAGB.Profile2.C1_AD1 = strArmDelay2 * 100
            fclsMain.cntDTC.mxtP2_C1_AD2.Text = strArmDelay2
        End If


        If IsNumeric(strBurstAlt2) Then
            fclsMain.CampAGB.Profile2.C2_BA = strBurstAlt2
            fclsMain.cntDTC.mxtP2_C2_BA.Text = strBurstAlt2
        End If

        If IsNumeric(strRelAngle2) Then
            fclsMain.CampAGB.Profile2.Release_Angle = strRelAngle2
            fclsMain.cntDTC.mxtP2_Angle.Text = strRelAngle2
        End If

        If IsNumeric(strRipple2) Then
            fclsMain.CampAGB.Profile2.Release_Pulse = strRipple2
            fclsMain.cntDTC.mxtP2_Pulse.Text = strRipple2
        End If

        If IsNumeric(strSpacing2) Then
            fclsMain.CampAGB.Profile2.Release_Spacing = strSpacing2
            fclsMain.cntDTC.mxtP2_Spacing.Text = strSpacing2
        End If
        ' The card path is stored as the last data card only once everything else is set, and the
        ' cursor is reset after that.
        fclsMain.strLastDataCardFile = fName
        fclsMain.Cursor = Cursors.Arrow
    End Sub

End Class
