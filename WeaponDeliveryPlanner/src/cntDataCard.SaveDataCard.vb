Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class cntDataCard
	Inherits System.Windows.Forms.UserControl
	
    ''' <summary>
    ''' Writes the whole data card into the ini file fName, one key per field, grouped into sections
    ''' from Mission to Briefing, then remembers fName as the last data card file. Text fields are
    ''' written exactly as shown on screen; numbers and flags go through CStr. A loader must use the
    ''' same section and key names, since several keys differ from their control names.
    ''' </summary>
    Private Sub SaveDataCard(ByVal fName As String)
      ' strRadio ends up holding the release speed from lblRelSpd with its last word cut off. It
      ' is written only once, to Attack/Spd. It is assigned in the Attack part, after the TGT
      ' keys, and nothing else in this method reads it.
      Dim strRadio As String
      ' idx is shared by two lookups. It first holds the LastIndexOf result for lblRelSpd and is
      ' then overwritten with the one for lblClimb, so each If must test idx right after its own
      ' assignment. tmp carries the trimmed climb value through to Attack/G.
      Dim idx As Integer, tmp As String
      ' Every write below uses this one clsIni object and passes fName again each time, so all
      ' sections land in the same file. Nothing in this method catches exceptions, so a write that
      ' throws returns straight to the caller and leaves every later key unwritten.
      Dim ini As New clsIni
      ' A VB Integer local starts at 0. SelFlight receives that 0 when none of the five callsign
      ' buttons is checked.
      Dim sCallsign As Integer
      ' x_Comm1 to x_Comm9 each hold one composed route steerpoint string. Their numbers match
      ' numRouteStpt1 to numRouteStpt9 and the keys RouteStpt1 to RouteStpt9. They are filled only
      ' near the end, after RouteStpt/Swing has been written.
      Dim x_Comm1 As String
      Dim x_Comm2 As String
      Dim x_Comm3 As String
      Dim x_Comm4 As String
      Dim x_Comm5 As String
      Dim x_Comm6 As String
      Dim x_Comm7 As String
      Dim x_Comm8 As String
      Dim x_Comm9 As String

      ' The wait cursor is set on fclsMain rather than on this control.
      fclsMain.Cursor = Cursors.WaitCursor

      ' If no callsign button is checked, sCallsign keeps its default of 0 and SelFlight is
      ' written as "0". The checks run in order, so if more than one were checked the highest
      ' number would win.
      If rbnCallsign1.Checked Then
         ' Example: with only rbnCallsign3 checked, this test and the second one leave sCallsign
         ' at 0, the third sets it to 3, and the last two assign nothing. SelFlight is then
         ' written as "3".
         sCallsign = 1
      End If
      If rbnCallsign2.Checked Then
         ' These are five separate If blocks rather than an ElseIf chain, so every button is
         ' tested on each save and testing does not stop at the first match.
         sCallsign = 2
      End If
      If rbnCallsign3.Checked Then
         sCallsign = 3
      End If
      If rbnCallsign4.Checked Then
         sCallsign = 4
      End If
      If rbnCallsign5.Checked Then
         sCallsign = 5
      End If

      ' The theater comes from a field on fclsMain, not from any control on this card. CStr turns
      ' it into its digits, and the key sits in the Mission section together with the campaign
      ' flag, mission name and package.
      ini.INIWrite(fName, "Mission", "Theater", CStr(fclsMain.intTheaterID))
      ' Booleans written with CStr are stored as "True" or "False".
      ini.INIWrite(fName, "Mission", "Campaign", CStr(blnCampaign))
      ' The mission name is read from lblMission, so the file stores whatever text the label
      ' currently shows, including an empty label.
      ini.INIWrite(fName, "Mission", "Name", lblMission.Text)
      ' PackageNr takes fclsMain.SelPackageName as it stands. Unlike the theater and campaign
      ' values it is not passed through CStr, so it is written unchanged.
      ini.INIWrite(fName, "Mission", "PackageNr", fclsMain.SelPackageName)

      ' Weather holds two lines, Line1 and Line2, copied verbatim from lblAtis1 and lblAtis2.
      ini.INIWrite(fName, "Weather", "Line1", lblAtis1.Text)
      ini.INIWrite(fName, "Weather", "Line2", lblAtis2.Text)

      ' Airport stores three name and runway pairs in the order departure, arrival, alternate.
      ' Each pair shares a prefix (Dep, Arr, Altn), and the runway key adds Rwy. The values come
      ' from the lbl...Name and lbl...RWY labels with the same prefix.
      ini.INIWrite(fName, "Airport", "Dep", lblDepName.Text)
      ini.INIWrite(fName, "Airport", "DepRwy", lblDepRWY.Text)
      ini.INIWrite(fName, "Airport", "Arr", lblArrName.Text)
      ini.INIWrite(fName, "Airport", "ArrRwy", lblArrRWY.Text)
      ' The alternate pair completes the section. Its keys are Altn and AltnRwy, read from
      ' lblAltnName and lblAltnRWY.
      ini.INIWrite(fName, "Airport", "Altn", lblAltnName.Text)
      ini.INIWrite(fName, "Airport", "AltnRwy", lblAltnRWY.Text)

      ' The Pilot keys are numbered 1 to 4, while the keys below use role names. Pilot2 is
      ' lblWing1, Pilot3 is lblElement and Pilot4 is lblWing4.
      ini.INIWrite(fName, "Flight", "Pilot1", lblLead.Text)
      ini.INIWrite(fName, "Flight", "Pilot2", lblWing1.Text)
      ini.INIWrite(fName, "Flight", "Pilot3", lblElement.Text)
      ini.INIWrite(fName, "Flight", "Pilot4", lblWing4.Text)

      ' Six four-key groups follow: IDM, TCN, TO, LND, Lsr and Mode23. Each uses the role prefixes
      ' Lead, Wing1, Element and Wing4 in that order, reading the text box with the same prefix
      ' and suffix. A loader can rebuild most control names from the key, except where the casing
      ' differs.
      ini.INIWrite(fName, "Flight", "Lead_IDM", txtLead_IDM.Text)
      ini.INIWrite(fName, "Flight", "Wing1_IDM", txtWing1_IDM.Text)
      ini.INIWrite(fName, "Flight", "Element_IDM", txtElement_IDM.Text)
      ini.INIWrite(fName, "Flight", "Wing4_IDM", txtWing4_IDM.Text)

      ' The TCN group uses the same role prefixes. The Package section further down has its own
      ' TCN1 to TCN5 keys, and the two sets do not collide because they sit in different sections.
      ini.INIWrite(fName, "Flight", "Lead_TCN", txtLead_TCN.Text)
      ini.INIWrite(fName, "Flight", "Wing1_TCN", txtWing1_TCN.Text)
      ini.INIWrite(fName, "Flight", "Element_TCN", txtElement_TCN.Text)
      ini.INIWrite(fName, "Flight", "Wing4_TCN", txtWing4_TCN.Text)

      ' The TO group is read from txtLead_TO, txtWing1_TO, txtElement_TO and txtWing4_TO, written
      ' as typed.
      ini.INIWrite(fName, "Flight", "Lead_TO", txtLead_TO.Text)
      ini.INIWrite(fName, "Flight", "Wing1_TO", txtWing1_TO.Text)
      ini.INIWrite(fName, "Flight", "Element_TO", txtElement_TO.Text)
      ini.INIWrite(fName, "Flight", "Wing4_TO", txtWing4_TO.Text)

      ' The key suffix is LND in capitals, while the controls end in Lnd.
      ini.INIWrite(fName, "Flight", "Lead_LND", txtLead_Lnd.Text)
      ini.INIWrite(fName, "Flight", "Wing1_LND", txtWing1_Lnd.Text)
      ini.INIWrite(fName, "Flight", "Element_LND", txtElement_Lnd.Text)
      ini.INIWrite(fName, "Flight", "Wing4_LND", txtWing4_Lnd.Text)

      ' The Lsr group is written with mixed-case keys, unlike the capital LND suffix just above,
      ' so each suffix must be matched exactly as written here.
      ini.INIWrite(fName, "Flight", "Lead_Lsr", txtLead_Lsr.Text)
      ini.INIWrite(fName, "Flight", "Wing1_Lsr", txtWing1_Lsr.Text)
      ' VB identifiers are case-insensitive, so txtElement_lsr refers to the same control however
      ' its declaration is cased. The key stays Element_Lsr, matching the other three keys in this
      ' group.
      ini.INIWrite(fName, "Flight", "Element_Lsr", txtElement_lsr.Text)
      ini.INIWrite(fName, "Flight", "Wing4_Lsr", txtWing4_Lsr.Text)

      ' Mode23 is the last per-pilot group. Its four keys follow the same Lead, Wing1, Element,
      ' Wing4 order as the groups above.
      ini.INIWrite(fName, "Flight", "Lead_Mode23", txtLead_Mode23.Text)
      ini.INIWrite(fName, "Flight", "Wing1_Mode23", txtWing1_Mode23.Text)
      ini.INIWrite(fName, "Flight", "Element_Mode23", txtElement_Mode23.Text)
      ini.INIWrite(fName, "Flight", "Wing4_Mode23", txtWing4_Mode23.Text)


      ' CallSign1 to CallSign5 store each radio button's Text, its caption, and not whether it is
      ' checked. The checked state reaches the file only through SelFlight below.
      ini.INIWrite(fName, "Package", "CallSign1", rbnCallsign1.Text)
      ini.INIWrite(fName, "Package", "CallSign2", rbnCallsign2.Text)
      ini.INIWrite(fName, "Package", "CallSign3", rbnCallsign3.Text)

      ini.INIWrite(fName, "Package", "CallSign4", rbnCallsign4.Text)
      ini.INIWrite(fName, "Package", "CallSign5", rbnCallsign5.Text)
      ' SelFlight is the number n of the checked rbnCallsign button. The same n is used by the
      ' CallSign, AC, UHF, VHF, IDM, TCN, Task and time keys of this section, so those numberings
      ' must stay aligned.
      ini.INIWrite(fName, "Package", "SelFlight", CStr(sCallsign))

      ' AC1 to AC5 come from labels, one per callsign slot, so AC3 lines up with CallSign3 and
      ' rbnCallsign3.
      ini.INIWrite(fName, "Package", "AC1", lblAC1.Text)
      ini.INIWrite(fName, "Package", "AC2", lblAC2.Text)
      ini.INIWrite(fName, "Package", "AC3", lblAC3.Text)
      ini.INIWrite(fName, "Package", "AC4", lblAC4.Text)
      ini.INIWrite(fName, "Package", "AC5", lblAC5.Text)

      ' The radio text boxes carry the slot number after the C, as in txtC3_UHF for UHF3, while
      ' the key puts the number at the end.
      ini.INIWrite(fName, "Package", "UHF1", txtC1_UHF.Text)
      ini.INIWrite(fName, "Package", "UHF2", txtC2_UHF.Text)
      ini.INIWrite(fName, "Package", "UHF3", txtC3_UHF.Text)
      ini.INIWrite(fName, "Package", "UHF4", txtC4_UHF.Text)
      ini.INIWrite(fName, "Package", "UHF5", txtC5_UHF.Text)

      ' The VHF keys follow the same pattern as UHF, so VHF4 reads txtC4_VHF.
      ini.INIWrite(fName, "Package", "VHF1", txtC1_VHF.Text)
      ini.INIWrite(fName, "Package", "VHF2", txtC2_VHF.Text)
      ini.INIWrite(fName, "Package", "VHF3", txtC3_VHF.Text)
      ini.INIWrite(fName, "Package", "VHF4", txtC4_VHF.Text)
      ini.INIWrite(fName, "Package", "VHF5", txtC5_VHF.Text)

      ' These IDM and TCN keys belong to Package and are numbered by slot. They do not clash with
      ' Lead_IDM or Lead_TCN in the Flight section, even though the names overlap.
      ini.INIWrite(fName, "Package", "IDM1", txtIDM_1.Text)
      ini.INIWrite(fName, "Package", "IDM2", txtIDM_2.Text)
      ini.INIWrite(fName, "Package", "IDM3", txtIDM_3.Text)
      ini.INIWrite(fName, "Package", "IDM4", txtIDM_4.Text)
      ini.INIWrite(fName, "Package", "IDM5", txtIDM_5.Text)

      ' Here the control puts an underscore before the slot digit, as in txtTCN_3 for TCN3, the
      ' same way the IDM boxes do.
      ini.INIWrite(fName, "Package", "TCN1", txtTCN_1.Text)
      ini.INIWrite(fName, "Package", "TCN2", txtTCN_2.Text)
      ini.INIWrite(fName, "Package", "TCN3", txtTCN_3.Text)
      ini.INIWrite(fName, "Package", "TCN4", txtTCN_4.Text)
      ini.INIWrite(fName, "Package", "TCN5", txtTCN_5.Text)


      ' The Task keys read the lblP_Task labels. The P appears only in the control names, never in
      ' the keys.
      ini.INIWrite(fName, "Package", "Task1", lblP_Task1.Text)
      ini.INIWrite(fName, "Package", "Task2", lblP_Task2.Text)
      ini.INIWrite(fName, "Package", "Task3", lblP_Task3.Text)
      ini.INIWrite(fName, "Package", "Task4", lblP_Task4.Text)
      ini.INIWrite(fName, "Package", "Task5", lblP_Task5.Text)

      ' Packages is read by zero-based index, so ToTime1 comes from Packages(0). Packages must
      ' hold at least five entries, or this throws before any later section is written.
      ini.INIWrite(fName, "Package", "ToTime1", CStr(Packages(0).TakeOffTime))
      ' Packages(1) feeds ToTime2, and Packages(4) feeds ToTime5. The PushTime, PushAlt and TOT
      ' groups below keep the same offset of one between array index and key number.
      ini.INIWrite(fName, "Package", "ToTime2", CStr(Packages(1).TakeOffTime))
      ini.INIWrite(fName, "Package", "ToTime3", CStr(Packages(2).TakeOffTime))
      ini.INIWrite(fName, "Package", "ToTime4", CStr(Packages(3).TakeOffTime))
      ini.INIWrite(fName, "Package", "ToTime5", CStr(Packages(4).TakeOffTime))

      ' PushTime reuses the same five Packages entries, converting each value separately with
      ' CStr. CStr formats numbers and dates by the current culture, so a fractional value or a
      ' date is written in the regional format in effect when the file is saved.
      ini.INIWrite(fName, "Package", "PushTime1", CStr(Packages(0).PushTime))
      ini.INIWrite(fName, "Package", "PushTime2", CStr(Packages(1).PushTime))
      ini.INIWrite(fName, "Package", "PushTime3", CStr(Packages(2).PushTime))
      ini.INIWrite(fName, "Package", "PushTime4", CStr(Packages(3).PushTime))
      ini.INIWrite(fName, "Package", "PushTime5", CStr(Packages(4).PushTime))

      ' PushAlt completes the per-package push data. Its values go through CStr like the times
      ' above.
      ini.INIWrite(fName, "Package", "PushAlt1", CStr(Packages(0).PushAlt))
      ini.INIWrite(fName, "Package", "PushAlt2", CStr(Packages(1).PushAlt))
      ini.INIWrite(fName, "Package", "PushAlt3", CStr(Packages(2).PushAlt))
      ini.INIWrite(fName, "Package", "PushAlt4", CStr(Packages(3).PushAlt))
      ini.INIWrite(fName, "Package", "PushAlt5", CStr(Packages(4).PushAlt))

      ' The TOT keys take TargetTime, so here the key name and the field name differ, unlike
      ' PushTime and PushAlt, where they match.
      ini.INIWrite(fName, "Package", "TOT1", CStr(Packages(0).TargetTime))
      ini.INIWrite(fName, "Package", "TOT2", CStr(Packages(1).TargetTime))
      ini.INIWrite(fName, "Package", "TOT3", CStr(Packages(2).TargetTime))
      ini.INIWrite(fName, "Package", "TOT4", CStr(Packages(3).TargetTime))
      ini.INIWrite(fName, "Package", "TOT5", CStr(Packages(4).TargetTime))

      ' Flightplan/Swing comes from blnSwingFlpn. RouteStpt/Swing below is a separate key fed by
      ' blnSwing.
      ini.INIWrite(fName, "Flightplan", "Swing", CStr(blnSwingFlpn))

      ' Each flightplan column has 24 rows. Keys with the same number n come from controls with
      ' the same number n across Action, TOS, HDG, Dist, ALT, Kias, Fuel and Formation.
      ini.INIWrite(fName, "Flightplan", "Action1", lblAction1.Text)
      ' Each Action key takes the label of the same row number, so row 2 of the Action column is
      ' lblAction2 and is saved as Action2.
      ini.INIWrite(fName, "Flightplan", "Action2", lblAction2.Text)
      ini.INIWrite(fName, "Flightplan", "Action3", lblAction3.Text)
      ini.INIWrite(fName, "Flightplan", "Action4", lblAction4.Text)
      ini.INIWrite(fName, "Flightplan", "Action5", lblAction5.Text)
      ini.INIWrite(fName, "Flightplan", "Action6", lblAction6.Text)
      ini.INIWrite(fName, "Flightplan", "Action7", lblAction7.Text)
      ini.INIWrite(fName, "Flightplan", "Action8", lblAction8.Text)
      ini.INIWrite(fName, "Flightplan", "Action9", lblAction9.Text)
      ini.INIWrite(fName, "Flightplan", "Action10", lblAction10.Text)
      ini.INIWrite(fName, "Flightplan", "Action11", lblAction11.Text)
      ini.INIWrite(fName, "Flightplan", "Action12", lblAction12.Text)
      ini.INIWrite(fName, "Flightplan", "Action13", lblAction13.Text)
      ini.INIWrite(fName, "Flightplan", "Action14", lblAction14.Text)
      ini.INIWrite(fName, "Flightplan", "Action15", lblAction15.Text)
      ini.INIWrite(fName, "Flightplan", "Action16", lblAction16.Text)
      ini.INIWrite(fName, "Flightplan", "Action17", lblAction17.Text)
      ini.INIWrite(fName, "Flightplan", "Action18", lblAction18.Text)
      ini.INIWrite(fName, "Flightplan", "Action19", lblAction19.Text)
      ini.INIWrite(fName, "Flightplan", "Action20", lblAction20.Text)
      ini.INIWrite(fName, "Flightplan", "Action21", lblAction21.Text)
      ini.INIWrite(fName, "Flightplan", "Action22", lblAction22.Text)
      ini.INIWrite(fName, "Flightplan", "Action23", lblAction23.Text)
      ini.INIWrite(fName, "Flightplan", "Action24", lblAction24.Text)

      ' The TOS keys come from lblTOS labels as displayed, so any formatting in the label text is
      ' kept in the file.
      ini.INIWrite(fName, "Flightplan", "TOS1", lblTOS1.Text)
      ini.INIWrite(fName, "Flightplan", "TOS2", lblTOS2.Text)
      ini.INIWrite(fName, "Flightplan", "TOS3", lblTOS3.Text)
      ini.INIWrite(fName, "Flightplan", "TOS4", lblTOS4.Text)
      ini.INIWrite(fName, "Flightplan", "TOS5", lblTOS5.Text)
      ini.INIWrite(fName, "Flightplan", "TOS6", lblTOS6.Text)
      ini.INIWrite(fName, "Flightplan", "TOS7", lblTOS7.Text)
      ini.INIWrite(fName, "Flightplan", "TOS8", lblTOS8.Text)
      ini.INIWrite(fName, "Flightplan", "TOS9", lblTOS9.Text)
      ini.INIWrite(fName, "Flightplan", "TOS10", lblTOS10.Text)
      ini.INIWrite(fName, "Flightplan", "TOS11", lblTOS11.Text)
      ini.INIWrite(fName, "Flightplan", "TOS12", lblTOS12.Text)
      ini.INIWrite(fName, "Flightplan", "TOS13", lblTOS13.Text)
      ini.INIWrite(fName, "Flightplan", "TOS14", lblTOS14.Text)
      ini.INIWrite(fName, "Flightplan", "TOS15", lblTOS15.Text)
      ini.INIWrite(fName, "Flightplan", "TOS16", lblTOS16.Text)
      ini.INIWrite(fName, "Flightplan", "TOS17", lblTOS17.Text)
      ini.INIWrite(fName, "Flightplan", "TOS18", lblTOS18.Text)
      ini.INIWrite(fName, "Flightplan", "TOS19", lblTOS19.Text)
      ini.INIWrite(fName, "Flightplan", "TOS20", lblTOS20.Text)
      ini.INIWrite(fName, "Flightplan", "TOS21", lblTOS21.Text)
      ini.INIWrite(fName, "Flightplan", "TOS22", lblTOS22.Text)
      ini.INIWrite(fName, "Flightplan", "TOS23", lblTOS23.Text)
      ini.INIWrite(fName, "Flightplan", "TOS24", lblTOS24.Text)

      ' The keys are spelled HDG in capitals while the labels are lblHdg. The same holds for ALT
      ' and lblAlt below, so a loader must use the key spelling, not the control spelling.
      ini.INIWrite(fName, "Flightplan", "HDG1", lblHdg1.Text)
      ini.INIWrite(fName, "Flightplan", "HDG2", lblHdg2.Text)
      ini.INIWrite(fName, "Flightplan", "HDG3", lblHdg3.Text)
      ini.INIWrite(fName, "Flightplan", "HDG4", lblHdg4.Text)
      ini.INIWrite(fName, "Flightplan", "HDG5", lblHdg5.Text)
      ini.INIWrite(fName, "Flightplan", "HDG6", lblHdg6.Text)
      ini.INIWrite(fName, "Flightplan", "HDG7", lblHdg7.Text)
      ini.INIWrite(fName, "Flightplan", "HDG8", lblHdg8.Text)
      ini.INIWrite(fName, "Flightplan", "HDG9", lblHdg9.Text)
      ini.INIWrite(fName, "Flightplan", "HDG10", lblHdg10.Text)
      ini.INIWrite(fName, "Flightplan", "HDG11", lblHdg11.Text)
      ini.INIWrite(fName, "Flightplan", "HDG12", lblHdg12.Text)
      ini.INIWrite(fName, "Flightplan", "HDG13", lblHdg13.Text)
      ini.INIWrite(fName, "Flightplan", "HDG14", lblHdg14.Text)
      ini.INIWrite(fName, "Flightplan", "HDG15", lblHdg15.Text)
      ini.INIWrite(fName, "Flightplan", "HDG16", lblHdg16.Text)
      ini.INIWrite(fName, "Flightplan", "HDG17", lblHdg17.Text)
      ini.INIWrite(fName, "Flightplan", "HDG18", lblHdg18.Text)
      ini.INIWrite(fName, "Flightplan", "HDG19", lblHdg19.Text)
      ini.INIWrite(fName, "Flightplan", "HDG20", lblHdg20.Text)
      ini.INIWrite(fName, "Flightplan", "HDG21", lblHdg21.Text)
      ini.INIWrite(fName, "Flightplan", "HDG22", lblHdg22.Text)
      ini.INIWrite(fName, "Flightplan", "HDG23", lblHdg23.Text)
      ini.INIWrite(fName, "Flightplan", "HDG24", lblHdg24.Text)

      ' The Dist keys read lblDist labels, row for row with the Action, TOS and HDG columns above.
      ini.INIWrite(fName, "Flightplan", "Dist1", lblDist1.Text)
      ini.INIWrite(fName, "Flightplan", "Dist2", lblDist2.Text)
      ini.INIWrite(fName, "Flightplan", "Dist3", lblDist3.Text)
      ini.INIWrite(fName, "Flightplan", "Dist4", lblDist4.Text)
      ini.INIWrite(fName, "Flightplan", "Dist5", lblDist5.Text)
      ini.INIWrite(fName, "Flightplan", "Dist6", lblDist6.Text)
      ini.INIWrite(fName, "Flightplan", "Dist7", lblDist7.Text)
      ini.INIWrite(fName, "Flightplan", "Dist8", lblDist8.Text)
      ini.INIWrite(fName, "Flightplan", "Dist9", lblDist9.Text)
      ini.INIWrite(fName, "Flightplan", "Dist10", lblDist10.Text)
      ini.INIWrite(fName, "Flightplan", "Dist11", lblDist11.Text)
      ini.INIWrite(fName, "Flightplan", "Dist12", lblDist12.Text)
      ini.INIWrite(fName, "Flightplan", "Dist13", lblDist13.Text)
      ini.INIWrite(fName, "Flightplan", "Dist14", lblDist14.Text)
      ini.INIWrite(fName, "Flightplan", "Dist15", lblDist15.Text)
      ini.INIWrite(fName, "Flightplan", "Dist16", lblDist16.Text)
      ini.INIWrite(fName, "Flightplan", "Dist17", lblDist17.Text)
      ini.INIWrite(fName, "Flightplan", "Dist18", lblDist18.Text)
      ini.INIWrite(fName, "Flightplan", "Dist19", lblDist19.Text)
      ini.INIWrite(fName, "Flightplan", "Dist20", lblDist20.Text)
      ini.INIWrite(fName, "Flightplan", "Dist21", lblDist21.Text)
      ini.INIWrite(fName, "Flightplan", "Dist22", lblDist22.Text)
      ini.INIWrite(fName, "Flightplan", "Dist23", lblDist23.Text)
      ini.INIWrite(fName, "Flightplan", "Dist24", lblDist24.Text)

      ' The ALT keys read lblAlt labels. This is the last of the five label columns in the
      ' flightplan.
      ini.INIWrite(fName, "Flightplan", "ALT1", lblAlt1.Text)
      ini.INIWrite(fName, "Flightplan", "ALT2", lblAlt2.Text)
      ini.INIWrite(fName, "Flightplan", "ALT3", lblAlt3.Text)
      ini.INIWrite(fName, "Flightplan", "ALT4", lblAlt4.Text)
      ini.INIWrite(fName, "Flightplan", "ALT5", lblAlt5.Text)
      ini.INIWrite(fName, "Flightplan", "ALT6", lblAlt6.Text)
      ini.INIWrite(fName, "Flightplan", "ALT7", lblAlt7.Text)
      ini.INIWrite(fName, "Flightplan", "ALT8", lblAlt8.Text)
      ini.INIWrite(fName, "Flightplan", "ALT9", lblAlt9.Text)
      ini.INIWrite(fName, "Flightplan", "ALT10", lblAlt10.Text)
      ini.INIWrite(fName, "Flightplan", "ALT11", lblAlt11.Text)
      ini.INIWrite(fName, "Flightplan", "ALT12", lblAlt12.Text)
      ini.INIWrite(fName, "Flightplan", "ALT13", lblAlt13.Text)
      ini.INIWrite(fName, "Flightplan", "ALT14", lblAlt14.Text)
      ini.INIWrite(fName, "Flightplan", "ALT15", lblAlt15.Text)
      ini.INIWrite(fName, "Flightplan", "ALT16", lblAlt16.Text)
      ini.INIWrite(fName, "Flightplan", "ALT17", lblAlt17.Text)
      ini.INIWrite(fName, "Flightplan", "ALT18", lblAlt18.Text)
      ini.INIWrite(fName, "Flightplan", "ALT19", lblAlt19.Text)
      ini.INIWrite(fName, "Flightplan", "ALT20", lblAlt20.Text)
      ini.INIWrite(fName, "Flightplan", "ALT21", lblAlt21.Text)
      ini.INIWrite(fName, "Flightplan", "ALT22", lblAlt22.Text)
      ini.INIWrite(fName, "Flightplan", "ALT23", lblAlt23.Text)
      ini.INIWrite(fName, "Flightplan", "ALT24", lblAlt24.Text)


      ' From here the columns switch from labels to text boxes. Kias, Fuel and Formation are read
      ' from txt controls, while Action through ALT came from lbl controls.
      ini.INIWrite(fName, "Flightplan", "Kias1", txtKias1.Text)
      ini.INIWrite(fName, "Flightplan", "Kias2", txtKias2.Text)
      ini.INIWrite(fName, "Flightplan", "Kias3", txtKias3.Text)
      ini.INIWrite(fName, "Flightplan", "Kias4", txtKias4.Text)
      ini.INIWrite(fName, "Flightplan", "Kias5", txtKias5.Text)
      ini.INIWrite(fName, "Flightplan", "Kias6", txtKias6.Text)
      ini.INIWrite(fName, "Flightplan", "Kias7", txtKias7.Text)
      ini.INIWrite(fName, "Flightplan", "Kias8", txtKias8.Text)
      ini.INIWrite(fName, "Flightplan", "Kias9", txtKias9.Text)
      ini.INIWrite(fName, "Flightplan", "Kias10", txtKias10.Text)
      ini.INIWrite(fName, "Flightplan", "Kias11", txtKias11.Text)
      ini.INIWrite(fName, "Flightplan", "Kias12", txtKias12.Text)
      ini.INIWrite(fName, "Flightplan", "Kias13", txtKias13.Text)
      ini.INIWrite(fName, "Flightplan", "Kias14", txtKias14.Text)
      ini.INIWrite(fName, "Flightplan", "Kias15", txtKias15.Text)
      ini.INIWrite(fName, "Flightplan", "Kias16", txtKias16.Text)
      ini.INIWrite(fName, "Flightplan", "Kias17", txtKias17.Text)
      ini.INIWrite(fName, "Flightplan", "Kias18", txtKias18.Text)
      ini.INIWrite(fName, "Flightplan", "Kias19", txtKias19.Text)
      ini.INIWrite(fName, "Flightplan", "Kias20", txtKias20.Text)
      ini.INIWrite(fName, "Flightplan", "Kias21", txtKias21.Text)
      ini.INIWrite(fName, "Flightplan", "Kias22", txtKias22.Text)
      ini.INIWrite(fName, "Flightplan", "Kias23", txtKias23.Text)
      ini.INIWrite(fName, "Flightplan", "Kias24", txtKias24.Text)

      ini.INIWrite(fName, "Flightplan", "Fuel1", txtFuel1.Text)
      ' The Fuel keys read the txtFuel boxes and keep the same row numbers as every other
      ' flightplan column.
      ini.INIWrite(fName, "Flightplan", "Fuel2", txtFuel2.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel3", txtFuel3.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel4", txtFuel4.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel5", txtFuel5.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel6", txtFuel6.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel7", txtFuel7.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel8", txtFuel8.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel9", txtFuel9.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel10", txtFuel10.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel11", txtFuel11.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel12", txtFuel12.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel13", txtFuel13.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel14", txtFuel14.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel15", txtFuel15.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel16", txtFuel16.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel17", txtFuel17.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel18", txtFuel18.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel19", txtFuel19.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel20", txtFuel20.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel21", txtFuel21.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel22", txtFuel22.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel23", txtFuel23.Text)
      ini.INIWrite(fName, "Flightplan", "Fuel24", txtFuel24.Text)

      ' Formation24 is the last flightplan row. Adding a 25th row would mean adding keys and
      ' controls in all eight columns to keep the row numbers aligned.
      ini.INIWrite(fName, "Flightplan", "Formation1", txtFormation1.Text)
      ini.INIWrite(fName, "Flightplan", "Formation2", txtFormation2.Text)
      ini.INIWrite(fName, "Flightplan", "Formation3", txtFormation3.Text)
      ini.INIWrite(fName, "Flightplan", "Formation4", txtFormation4.Text)
      ini.INIWrite(fName, "Flightplan", "Formation5", txtFormation5.Text)
      ini.INIWrite(fName, "Flightplan", "Formation6", txtFormation6.Text)
      ini.INIWrite(fName, "Flightplan", "Formation7", txtFormation7.Text)
      ini.INIWrite(fName, "Flightplan", "Formation8", txtFormation8.Text)
      ini.INIWrite(fName, "Flightplan", "Formation9", txtFormation9.Text)
      ini.INIWrite(fName, "Flightplan", "Formation10", txtFormation10.Text)
      ini.INIWrite(fName, "Flightplan", "Formation11", txtFormation11.Text)
      ini.INIWrite(fName, "Flightplan", "Formation12", txtFormation12.Text)
      ini.INIWrite(fName, "Flightplan", "Formation13", txtFormation13.Text)
      ini.INIWrite(fName, "Flightplan", "Formation14", txtFormation14.Text)
      ini.INIWrite(fName, "Flightplan", "Formation15", txtFormation15.Text)
      ini.INIWrite(fName, "Flightplan", "Formation16", txtFormation16.Text)
      ini.INIWrite(fName, "Flightplan", "Formation17", txtFormation17.Text)
      ini.INIWrite(fName, "Flightplan", "Formation18", txtFormation18.Text)
      ini.INIWrite(fName, "Flightplan", "Formation19", txtFormation19.Text)
      ini.INIWrite(fName, "Flightplan", "Formation20", txtFormation20.Text)
      ini.INIWrite(fName, "Flightplan", "Formation21", txtFormation21.Text)
      ini.INIWrite(fName, "Flightplan", "Formation22", txtFormation22.Text)
      ini.INIWrite(fName, "Flightplan", "Formation23", txtFormation23.Text)
      ini.INIWrite(fName, "Flightplan", "Formation24", txtFormation24.Text)

      ' LoadoutTable index 0 maps to Station1 and Count1. The table must hold at least 16 entries.
      ini.INIWrite(fName, "Loadout", "Station1", CStr(fclsMain.LoadoutTable(0).WeaponID))
      ' LoadoutTable(1) feeds Station2, keeping the offset of one between table index and key
      ' number. WeaponID goes through CStr before it is written.
      ini.INIWrite(fName, "Loadout", "Station2", CStr(fclsMain.LoadoutTable(1).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station3", CStr(fclsMain.LoadoutTable(2).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station4", CStr(fclsMain.LoadoutTable(3).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station5", CStr(fclsMain.LoadoutTable(4).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station6", CStr(fclsMain.LoadoutTable(5).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station7", CStr(fclsMain.LoadoutTable(6).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station8", CStr(fclsMain.LoadoutTable(7).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station9", CStr(fclsMain.LoadoutTable(8).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station10", CStr(fclsMain.LoadoutTable(9).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station11", CStr(fclsMain.LoadoutTable(10).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station12", CStr(fclsMain.LoadoutTable(11).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station13", CStr(fclsMain.LoadoutTable(12).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station14", CStr(fclsMain.LoadoutTable(13).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station15", CStr(fclsMain.LoadoutTable(14).WeaponID))
      ini.INIWrite(fName, "Loadout", "Station16", CStr(fclsMain.LoadoutTable(15).WeaponID))

      ' The Count keys read WeaponCount from the same sixteen entries, so Stationn and Countn
      ' together describe one station.
      ini.INIWrite(fName, "Loadout", "Count1", CStr(fclsMain.LoadoutTable(0).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count2", CStr(fclsMain.LoadoutTable(1).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count3", CStr(fclsMain.LoadoutTable(2).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count4", CStr(fclsMain.LoadoutTable(3).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count5", CStr(fclsMain.LoadoutTable(4).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count6", CStr(fclsMain.LoadoutTable(5).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count7", CStr(fclsMain.LoadoutTable(6).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count8", CStr(fclsMain.LoadoutTable(7).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count9", CStr(fclsMain.LoadoutTable(8).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count10", CStr(fclsMain.LoadoutTable(9).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count11", CStr(fclsMain.LoadoutTable(10).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count12", CStr(fclsMain.LoadoutTable(11).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count13", CStr(fclsMain.LoadoutTable(12).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count14", CStr(fclsMain.LoadoutTable(13).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count15", CStr(fclsMain.LoadoutTable(14).WeaponCount))
      ini.INIWrite(fName, "Loadout", "Count16", CStr(fclsMain.LoadoutTable(15).WeaponCount))

      ' ALOW, MSL, SetFuel, Joker and Bingo are plain text boxes written exactly as typed, with no
      ' conversion.
      ini.INIWrite(fName, "Loadout", "ALOW", txtALOW.Text)
      ini.INIWrite(fName, "Loadout", "MSL", txtMSL.Text)
      ini.INIWrite(fName, "Loadout", "SetFuel", txtSetFuel.Text)
      ini.INIWrite(fName, "Loadout", "Joker", txtJoker.Text)
      ini.INIWrite(fName, "Loadout", "Bingo", txtBingo.Text)
      ' Pitch and Power store the selected item of the combo boxes on fclsMain.cntPerformance as
      ' converted by CStr, not its index.
      ini.INIWrite(fName, "Loadout", "Pitch", CStr(fclsMain.cntPerformance.cboPitch.SelectedItem))
      ' SelectedItem is typed Object, so CStr converts whatever item object is currently selected.
      ' For string items this is the item text itself.
      ini.INIWrite(fName, "Loadout", "Power", CStr(fclsMain.cntPerformance.cboPower.SelectedItem))

      ' TGT holds two targets, primary and secondary. Each has a name, a DMPI and a LatLon key,
      ' with the Pri and Sec prefixes taken from the control suffixes.
      ini.INIWrite(fName, "TGT", "Primary", txtTGT_Pri.Text)
      ini.INIWrite(fName, "TGT", "Pri_DMPI", txtDMPI_Pri.Text)
      ini.INIWrite(fName, "TGT", "Pri_LatLon", txtLatLong_Pri.Text)
      ' The secondary block repeats the primary's three keys with a Sec prefix, reading
      ' txtTGT_Sec, txtDMPI_Sec and txtLatLong_Sec.
      ini.INIWrite(fName, "TGT", "Secondary", txtTGT_Sec.Text)
      ini.INIWrite(fName, "TGT", "Sec_DMPI", txtDMPI_Sec.Text)
      ini.INIWrite(fName, "TGT", "Sec_LatLon", txtLatLong_Sec.Text)

      ' The release speed label is stored without its last space-separated word, which is treated
      ' as the unit. For "450 KTS", LastIndexOf(" ") is 3 and Mid(text, 1, 3) gives "450". Mid is
      ' 1-based, so a length of idx keeps exactly the characters before that space. Only the last
      ' word is dropped, so "1 200 KTS" is stored as "1 200".
      idx = lblRelSpd.Text.LastIndexOf(" ")
      ' With no space idx is -1, and with only a leading space it is 0. Both store an empty
      ' string, so a bare number with no unit is saved as "" rather than as itself.
      If idx > 0 Then
         strRadio = Mid(lblRelSpd.Text, 1, idx)
      Else
         strRadio = ""
      End If

      ' Same trimming for the climb label, stored under Attack/G. "5 G" gives idx 1 and the value
      ' "5".
      idx = lblClimb.Text.LastIndexOf(" ")
      ' idx now holds the climb label's last space, so the speed result above no longer affects
      ' this test. For "7.5 G", idx is 3 and the value is "7.5".
      If idx > 0 Then
         ' tmp keeps every character before the last space. Internal spaces survive, just as they
         ' do for the speed.
         tmp = Mid(lblClimb.Text, 1, idx)
      Else
         ' This branch gives G an empty string for a label with no space, or with only a leading
         ' space.
         tmp = ""
      End If

      ' Type, Bomb and Ref come from flags on fclsMain.cntPopUp and are saved as "True" or
      ' "False".
      ini.INIWrite(fName, "Attack", "Type", CStr(fclsMain.cntPopUp.blnProfile))
      ini.INIWrite(fName, "Attack", "Bomb", CStr(fclsMain.cntPopUp.blnBomb))
      ' Ref is the last of the three cntPopUp flags. Like Type and Bomb, it is stored as "True" or
      ' "False".
      ini.INIWrite(fName, "Attack", "Ref", CStr(fclsMain.cntPopUp.blnRef))
      ' IngAlt reads lblIngrHgt and DA reads lblDA. Because the key and control names differ, a
      ' loader must use these key names.
      ini.INIWrite(fName, "Attack", "IngAlt", lblIngrHgt.Text)
      ini.INIWrite(fName, "Attack", "DA", lblDA.Text)
      ' strRadio holds the trimmed speed from above. Spd and G are the only attack fields saved
      ' with their unit removed; the other labels are written as displayed.
      ini.INIWrite(fName, "Attack", "Spd", strRadio)
      ' RelHgt reads lblRelHgt as displayed, between the trimmed speed and the tracking time.
      ini.INIWrite(fName, "Attack", "RelHgt", lblRelHgt.Text)
      ' TrackTime comes from a field on cntPopUp rather than from a label on this card, and CStr
      ' converts it for writing.
      ini.INIWrite(fName, "Attack", "TrackTime", CStr(fclsMain.cntPopUp.intTrackingTime))
      ' G receives tmp, the trimmed text of lblClimb, so the key name and the source label name
      ' differ.
      ini.INIWrite(fName, "Attack", "G", tmp)
      ' Turn and Hdg come from lblTurn and lblAttHed. Attack/Hdg is a different key from the
      ' Flightplan HDG keys, because INI keys are looked up within their section.
      ini.INIWrite(fName, "Attack", "Turn", lblTurn.Text)
      ini.INIWrite(fName, "Attack", "Hdg", lblAttHed.Text)
      ' VrpToPup takes intVIPtoPUPswitch. The key and the field spell the first part differently,
      ' so the key must be kept exactly as written here.
      ini.INIWrite(fName, "Attack", "VrpToPup", CStr(fclsMain.cntPopUp.intVIPtoPUPswitch))
      ' Stpt and Zoom come from the Value of the cntPopUp controls. Attack/Zoom is a separate key
      ' from Map/Zoom.
      ini.INIWrite(fName, "Attack", "Stpt", CStr(fclsMain.cntPopUp.numWaypoint.Value))
      ' TrackBar.Value is an Integer, so Attack/Zoom is always stored as whole-number digits.
      ini.INIWrite(fName, "Attack", "Zoom", CStr(fclsMain.cntPopUp.trbZoom.Value))

      ' EWS stores six lines, Ews1 to Ews6, each from the text box with the same number.
      ini.INIWrite(fName, "EWS", "Ews1", txtEws1.Text)
      ini.INIWrite(fName, "EWS", "Ews2", txtEws2.Text)
      ini.INIWrite(fName, "EWS", "Ews3", txtEws3.Text)
      ini.INIWrite(fName, "EWS", "Ews4", txtEws4.Text)
      ini.INIWrite(fName, "EWS", "Ews5", txtEws5.Text)
      ini.INIWrite(fName, "EWS", "Ews6", txtEws6.Text)

      ' Weapon/Attack is a single key for the attack type, read from txtWpn_AttackType. It is
      ' separate from the Attack section above.
      ini.INIWrite(fName, "Weapon", "Attack", txtWpn_AttackType.Text)

      ' The first weapon profile writes eight keys ending in 1. Mode reads txtWpn_SubMode1 and
      ' BurstAlt reads txtWpn_BA1, so these two keys do not match their control names.
      ini.INIWrite(fName, "Weapon", "WpnMode1", txtWpn_SubMode1.Text)
      ini.INIWrite(fName, "Weapon", "WpnArmDly1", txtWpn_ArmDly1.Text)
      ini.INIWrite(fName, "Weapon", "WpnBurstAlt1", txtWpn_BA1.Text)
      ini.INIWrite(fName, "Weapon", "WpnFuse1", txtWpn_Fuse1.Text)
      ini.INIWrite(fName, "Weapon", "WpnSGLPAIR1", txtWpn_SGLPAIR1.Text)
      ini.INIWrite(fName, "Weapon", "WpnRipple1", txtWpn_Ripple1.Text)
      ini.INIWrite(fName, "Weapon", "WpnSpace1", txtWpn_Space1.Text)
      ini.INIWrite(fName, "Weapon", "WpnRelAngle1", txtWpn_RelAngle1.Text)

      ' The second profile repeats the same eight keys with suffix 2, in the same order and from
      ' the matching controls.
      ini.INIWrite(fName, "Weapon", "WpnMode2", txtWpn_SubMode2.Text)
      ini.INIWrite(fName, "Weapon", "WpnArmDly2", txtWpn_ArmDly2.Text)
      ini.INIWrite(fName, "Weapon", "WpnBurstAlt2", txtWpn_BA2.Text)
      ini.INIWrite(fName, "Weapon", "WpnFuse2", txtWpn_Fuse2.Text)
      ini.INIWrite(fName, "Weapon", "WpnSGLPAIR2", txtWpn_SGLPAIR2.Text)
      ini.INIWrite(fName, "Weapon", "WpnRipple2", txtWpn_Ripple2.Text)
      ini.INIWrite(fName, "Weapon", "WpnSpace2", txtWpn_Space2.Text)
      ini.INIWrite(fName, "Weapon", "WpnRelAngle2", txtWpn_RelAngle2.Text)

      ' Support lists five assets: Tanker1, Tanker2, AWACS, JSTAR and FAC. Each has five keys, the
      ' bare name plus _TCN, _UHF, _Loc and _Notes, and each key reads the text box with exactly
      ' that name after txt.
      ini.INIWrite(fName, "Support", "Tanker1", txtTanker1.Text)
      ini.INIWrite(fName, "Support", "Tanker1_TCN", txtTanker1_TCN.Text)
      ini.INIWrite(fName, "Support", "Tanker1_UHF", txtTanker1_UHF.Text)
      ini.INIWrite(fName, "Support", "Tanker1_Loc", txtTanker1_Loc.Text)
      ini.INIWrite(fName, "Support", "Tanker1_Notes", txtTanker1_Notes.Text)

      ini.INIWrite(fName, "Support", "Tanker2", txtTanker2.Text)
      ini.INIWrite(fName, "Support", "Tanker2_TCN", txtTanker2_TCN.Text)
      ini.INIWrite(fName, "Support", "Tanker2_UHF", txtTanker2_UHF.Text)
      ini.INIWrite(fName, "Support", "Tanker2_Loc", txtTanker2_Loc.Text)
      ini.INIWrite(fName, "Support", "Tanker2_Notes", txtTanker2_Notes.Text)

      ' The AWACS block follows the tanker layout, so its five keys can be derived from the same
      ' suffix list.
      ini.INIWrite(fName, "Support", "AWACS", txtAWACS.Text)
      ini.INIWrite(fName, "Support", "AWACS_TCN", txtAWACS_TCN.Text)
      ini.INIWrite(fName, "Support", "AWACS_UHF", txtAWACS_UHF.Text)
      ini.INIWrite(fName, "Support", "AWACS_Loc", txtAWACS_Loc.Text)
      ini.INIWrite(fName, "Support", "AWACS_Notes", txtAWACS_Notes.Text)

      ini.INIWrite(fName, "Support", "JSTAR", txtJSTAR.Text)
      ini.INIWrite(fName, "Support", "JSTAR_TCN", txtJSTAR_TCN.Text)
      ini.INIWrite(fName, "Support", "JSTAR_UHF", txtJSTAR_UHF.Text)
      ini.INIWrite(fName, "Support", "JSTAR_Loc", txtJSTAR_Loc.Text)
      ini.INIWrite(fName, "Support", "JSTAR_Notes", txtJSTAR_Notes.Text)

      ini.INIWrite(fName, "Support", "FAC", txtFAC.Text)
      ini.INIWrite(fName, "Support", "FAC_TCN", txtFAC_TCN.Text)
      ini.INIWrite(fName, "Support", "FAC_UHF", txtFAC_UHF.Text)
      ini.INIWrite(fName, "Support", "FAC_Loc", txtFAC_Loc.Text)
      ini.INIWrite(fName, "Support", "FAC_Notes", txtFAC_Notes.Text)

      ' Class has six groups of four keys: Class, Mtr, Fr, Mar, Dr and Dor. Each key is its text
      ' box name without the txt prefix.
      ini.INIWrite(fName, "Class", "Class1", txtClass1.Text)
      ini.INIWrite(fName, "Class", "Class2", txtClass2.Text)
      ini.INIWrite(fName, "Class", "Class3", txtClass3.Text)
      ini.INIWrite(fName, "Class", "Class4", txtClass4.Text)

      ini.INIWrite(fName, "Class", "Mtr1", txtMtr1.Text)
      ini.INIWrite(fName, "Class", "Mtr2", txtMtr2.Text)
      ini.INIWrite(fName, "Class", "Mtr3", txtMtr3.Text)
      ini.INIWrite(fName, "Class", "Mtr4", txtMtr4.Text)

      ini.INIWrite(fName, "Class", "Fr1", txtFr1.Text)
      ini.INIWrite(fName, "Class", "Fr2", txtFr2.Text)
      ini.INIWrite(fName, "Class", "Fr3", txtFr3.Text)
      ini.INIWrite(fName, "Class", "Fr4", txtFr4.Text)

      ini.INIWrite(fName, "Class", "Mar1", txtMar1.Text)
      ini.INIWrite(fName, "Class", "Mar2", txtMar2.Text)
      ini.INIWrite(fName, "Class", "Mar3", txtMar3.Text)
      ini.INIWrite(fName, "Class", "Mar4", txtMar4.Text)

      ini.INIWrite(fName, "Class", "Dr1", txtDr1.Text)
      ini.INIWrite(fName, "Class", "Dr2", txtDr2.Text)
      ini.INIWrite(fName, "Class", "Dr3", txtDr3.Text)
      ini.INIWrite(fName, "Class", "Dr4", txtDr4.Text)

      ' Dor is the last Class group. Dor1 to Dor4 read txtDor1 to txtDor4.
      ini.INIWrite(fName, "Class", "Dor1", txtDor1.Text)
      ini.INIWrite(fName, "Class", "Dor2", txtDor2.Text)
      ini.INIWrite(fName, "Class", "Dor3", txtDor3.Text)
      ini.INIWrite(fName, "Class", "Dor4", txtDor4.Text)

      ' Roe stores five lines and Extra below stores another five. Both are straight copies of the
      ' numbered text boxes.
      ini.INIWrite(fName, "Roe", "Roe1", txtRoe1.Text)
      ini.INIWrite(fName, "Roe", "Roe2", txtRoe2.Text)
      ini.INIWrite(fName, "Roe", "Roe3", txtRoe3.Text)
      ini.INIWrite(fName, "Roe", "Roe4", txtRoe4.Text)
      ini.INIWrite(fName, "Roe", "Roe5", txtRoe5.Text)


      ini.INIWrite(fName, "Extra", "Extra1", txtExtra1.Text)
      ini.INIWrite(fName, "Extra", "Extra2", txtExtra2.Text)
      ini.INIWrite(fName, "Extra", "Extra3", txtExtra3.Text)
      ini.INIWrite(fName, "Extra", "Extra4", txtExtra4.Text)
      ini.INIWrite(fName, "Extra", "Extra5", txtExtra5.Text)

      ' Map position and zoom come from fclsMain.MapPoint and MapZoom, each converted with CStr.
      ini.INIWrite(fName, "Map", "LocX", CStr(fclsMain.MapPoint.X))
      ini.INIWrite(fName, "Map", "LocY", CStr(fclsMain.MapPoint.Y))
      ini.INIWrite(fName, "Map", "Zoom", CStr(fclsMain.MapZoom))
      ' CStr on the CheckState enum writes its numeric value: "0" for unchecked, "1" for checked,
      ' "2" for indeterminate.
      ini.INIWrite(fName, "Map", "White", CStr(fclsMain.chbWhiteMap.CheckState))

      ' CommPackage holds three five-key groups, HoldPt, HoldAlt and TransAlt, read from
      ' txtCommHoldPt, txtCommHoldAlt and txtCommTransAlt. The Comm part of the control name is
      ' dropped from the key.
      ini.INIWrite(fName, "CommPackage", "HoldPt1", txtCommHoldPt1.Text)
      ini.INIWrite(fName, "CommPackage", "HoldPt2", txtCommHoldPt2.Text)
      ini.INIWrite(fName, "CommPackage", "HoldPt3", txtCommHoldPt3.Text)
      ini.INIWrite(fName, "CommPackage", "HoldPt4", txtCommHoldPt4.Text)
      ini.INIWrite(fName, "CommPackage", "HoldPt5", txtCommHoldPt5.Text)

      ini.INIWrite(fName, "CommPackage", "HoldAlt1", txtCommHoldAlt1.Text)
      ini.INIWrite(fName, "CommPackage", "HoldAlt2", txtCommHoldAlt2.Text)
      ini.INIWrite(fName, "CommPackage", "HoldAlt3", txtCommHoldAlt3.Text)
      ini.INIWrite(fName, "CommPackage", "HoldAlt4", txtCommHoldAlt4.Text)
      ini.INIWrite(fName, "CommPackage", "HoldAlt5", txtCommHoldAlt5.Text)

      ' The TransAlt group reads txtCommTransAlt1 to txtCommTransAlt5, keeping the slot numbering
      ' of the two hold groups above.
      ini.INIWrite(fName, "CommPackage", "TransAlt1", txtCommTransAlt1.Text)
      ini.INIWrite(fName, "CommPackage", "TransAlt2", txtCommTransAlt2.Text)
      ini.INIWrite(fName, "CommPackage", "TransAlt3", txtCommTransAlt3.Text)
      ini.INIWrite(fName, "CommPackage", "TransAlt4", txtCommTransAlt4.Text)
      ini.INIWrite(fName, "CommPackage", "TransAlt5", txtCommTransAlt5.Text)

      ' Taxi stores two runways. The Rwy keys come from text boxes, while the Time keys come from
      ' the labels lblRwyTaxiTime1 and lblRwyTaxiTime2.
      ini.INIWrite(fName, "Taxi", "Rwy1", txtRwy1.Text)
      ini.INIWrite(fName, "Taxi", "Rwy2", txtRwy2.Text)

      ini.INIWrite(fName, "Taxi", "Time1", lblRwyTaxiTime1.Text)
      ini.INIWrite(fName, "Taxi", "Time2", lblRwyTaxiTime2.Text)

      ' In the Pressure section, TL reads txtTransitLvl, which is the only key here not named
      ' after its control.
      ini.INIWrite(fName, "Pressure", "StdQnh", txtStdQnh.Text)
      ini.INIWrite(fName, "Pressure", "ForceQnh", txtForceQnh.Text)
      ini.INIWrite(fName, "Pressure", "TL", txtTransitLvl.Text)
      ' MSAA is the last Pressure key, read from txtMSAA as typed.
      ini.INIWrite(fName, "Pressure", "MSAA", txtMSAA.Text)

      ini.INIWrite(fName, "RouteStpt", "Swing", CStr(blnSwing))


      ' Save Comm.
      x_Comm1 = lblCommFunc1.Text & " / " & numRouteStpt1.Value & " / " & lblCommLat1.Text & " / " & lblCommLon1.Text
      ' numRouteStpt2.Value is a Decimal. With Option Strict Off, the & operator converts it
      ' implicitly using the current culture, so any fractional part uses the regional decimal
      ' separator.
      x_Comm2 = lblCommFunc2.Text & " / " & numRouteStpt2.Value & " / " & lblCommLat2.Text & " / " & lblCommLon2.Text
      x_Comm3 = lblCommFunc3.Text & " / " & numRouteStpt3.Value & " / " & lblCommLat3.Text & " / " & lblCommLon3.Text
      x_Comm4 = lblCommFunc4.Text & " / " & numRouteStpt4.Value & " / " & lblCommLat4.Text & " / " & lblCommLon4.Text
      x_Comm5 = lblCommFunc5.Text & " / " & numRouteStpt5.Value & " / " & lblCommLat5.Text & " / " & lblCommLon5.Text
      x_Comm6 = lblCommFunc6.Text & " / " & numRouteStpt6.Value & " / " & lblCommLat6.Text & " / " & lblCommLon6.Text
      x_Comm7 = lblCommFunc7.Text & " / " & numRouteStpt7.Value & " / " & lblCommLat7.Text & " / " & lblCommLon7.Text
      x_Comm8 = lblCommFunc8.Text & " / " & numRouteStpt8.Value & " / " & lblCommLat8.Text & " / " & lblCommLon8.Text
      ' If a function label is empty, the string still starts with " / ", so every entry keeps
      ' four slots and three separators.
      x_Comm9 = lblCommFunc9.Text & " / " & numRouteStpt9.Value & " / " & lblCommLat9.Text & " / " & lblCommLon9.Text

      ' Each route steerpoint is saved as one string of four fields joined by " / ": function
      ' label, steerpoint number, latitude label, longitude label, for example "IP / 4 / lat /
      ' lon". Splitting it back on " / " gives four parts only if none of the labels contains " /
      ' " itself.
      ini.INIWrite(fName, "RouteStpt", "RouteStpt1", x_Comm1)
      ' RouteStpt2 to RouteStpt9 hold the remaining composed strings in steerpoint order. They
      ' share the RouteStpt section with the Swing key written just before them.
      ini.INIWrite(fName, "RouteStpt", "RouteStpt2", x_Comm2)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt3", x_Comm3)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt4", x_Comm4)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt5", x_Comm5)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt6", x_Comm6)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt7", x_Comm7)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt8", x_Comm8)
      ini.INIWrite(fName, "RouteStpt", "RouteStpt9", x_Comm9)

      ' The bullseye name comes from a text box, while its coordinates below come from labels.
      ini.INIWrite(fName, "Bullseye", "Name", txtBullseye.Text)
      ' Bullseye North and East take the latitude and longitude labels.
      ini.INIWrite(fName, "Bullseye", "North", lblCommBullLat.Text)
      ini.INIWrite(fName, "Bullseye", "East", lblCommBullLon.Text)

      ' Speed holds two values, Med and Low, read from txtSpdMedLvl and txtSpdLowLvl.
      ini.INIWrite(fName, "Speed", "Med", txtSpdMedLvl.Text)
      ini.INIWrite(fName, "Speed", "Low", txtSpdLowLvl.Text)

      ' mission timing
      ini.INIWrite(fName, "PackageTiming", "Ramrod_0", txtRamrod_0.Text)
      ' The Ramrod keys run from 0 to 9, ten keys in all, starting at zero unlike most other
      ' numbered keys in this file, which start at 1.
      ini.INIWrite(fName, "PackageTiming", "Ramrod_1", txtRamrod_1.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_2", txtRamrod_2.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_3", txtRamrod_3.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_4", txtRamrod_4.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_5", txtRamrod_5.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_6", txtRamrod_6.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_7", txtRamrod_7.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_8", txtRamrod_8.Text)
      ini.INIWrite(fName, "PackageTiming", "Ramrod_9", txtRamrod_9.Text)

      ' Six single keys follow, each named as its text box without the txt prefix.
      ini.INIWrite(fName, "PackageTiming", "Balt", txtBalt.Text)
      ini.INIWrite(fName, "PackageTiming", "Bhead", txtBhead.Text)
      ini.INIWrite(fName, "PackageTiming", "Bnum", txtBnum.Text)
      ini.INIWrite(fName, "PackageTiming", "Bfuel", txtBfuel.Text)
      ini.INIWrite(fName, "PackageTiming", "RollCall", txtRollCall.Text)
      ini.INIWrite(fName, "PackageTiming", "EobUpdate", txtEobUpdate.Text)

      ' Four timing groups follow: TakeOffToPush, TotWindow, ReAttackWindow and LastOut. Each has
      ' six keys, the base value plus Callsign, Pri, Sec, Ter and Hq variants, and every key
      ' equals its text box name minus txt.
      ini.INIWrite(fName, "PackageTiming", "TakeOffToPush", txtTakeOffToPush.Text)
      ini.INIWrite(fName, "PackageTiming", "TakeOffToPushCallsign", txtTakeOffToPushCallsign.Text)
      ini.INIWrite(fName, "PackageTiming", "TakeOffToPushPri", txtTakeOffToPushPri.Text)
      ini.INIWrite(fName, "PackageTiming", "TakeOffToPushSec", txtTakeOffToPushSec.Text)
      ini.INIWrite(fName, "PackageTiming", "TakeOffToPushTer", txtTakeOffToPushTer.Text)
      ini.INIWrite(fName, "PackageTiming", "TakeOffToPushHq", txtTakeOffToPushHq.Text)

      ini.INIWrite(fName, "PackageTiming", "TotWindow", txtTotWindow.Text)
      ini.INIWrite(fName, "PackageTiming", "TotWindowCallsign", txtTotWindowCallsign.Text)
      ini.INIWrite(fName, "PackageTiming", "TotWindowPri", txtTotWindowPri.Text)
      ini.INIWrite(fName, "PackageTiming", "TotWindowSec", txtTotWindowSec.Text)
      ini.INIWrite(fName, "PackageTiming", "TotWindowTer", txtTotWindowTer.Text)
      ini.INIWrite(fName, "PackageTiming", "TotWindowHq", txtTotWindowHq.Text)

      ' ReAttackWindow repeats the same six-key layout as TotWindow.
      ini.INIWrite(fName, "PackageTiming", "ReAttackWindow", txtReAttackWindow.Text)
      ini.INIWrite(fName, "PackageTiming", "ReAttackWindowCallsign", txtReAttackWindowCallsign.Text)
      ini.INIWrite(fName, "PackageTiming", "ReAttackWindowPri", txtReAttackWindowPri.Text)
      ini.INIWrite(fName, "PackageTiming", "ReAttackWindowSec", txtReAttackWindowSec.Text)
      ini.INIWrite(fName, "PackageTiming", "ReAttackWindowTer", txtReAttackWindowTer.Text)
      ini.INIWrite(fName, "PackageTiming", "ReAttackWindowHq", txtReAttackWindowHq.Text)

      ini.INIWrite(fName, "PackageTiming", "LastOut", txtLastOut.Text)
      ini.INIWrite(fName, "PackageTiming", "LastOutCallsign", txtLastOutCallsign.Text)
      ini.INIWrite(fName, "PackageTiming", "LastOutPri", txtLastOutPri.Text)
      ini.INIWrite(fName, "PackageTiming", "LastOutSec", txtLastOutSec.Text)
      ini.INIWrite(fName, "PackageTiming", "LastOutTer", txtLastOutTer.Text)
      ini.INIWrite(fName, "PackageTiming", "LastOutHq", txtLastOutHq.Text)

      ' Codes writes one key per text box, each key being the control name without the txt prefix,
      ' so adding a code means adding both a control and a matching write here.
      ini.INIWrite(fName, "Codes", "AsFragged", txtAsFragged.Text)
      ini.INIWrite(fName, "Codes", "OnStation", txtOnStation.Text)
      ini.INIWrite(fName, "Codes", "OffStation", txtOffStation.Text)
      ini.INIWrite(fName, "Codes", "Pushing", txtPushing.Text)
      ini.INIWrite(fName, "Codes", "ReqRolex", txtReqRolex.Text)
      ini.INIWrite(fName, "Codes", "Rolex", txtRolex.Text)
      ini.INIWrite(fName, "Codes", "MissionAbort", txtMissionAbort.Text)
      ini.INIWrite(fName, "Codes", "PackageAbort", txtPackageAbort.Text)
      ini.INIWrite(fName, "Codes", "MissionSucc", txtMissionSucc.Text)
      ini.INIWrite(fName, "Codes", "MissionUnSucc", txtMissionUnSucc.Text)
      ini.INIWrite(fName, "Codes", "BombJett", txtBombJett.Text)
      ini.INIWrite(fName, "Codes", "AMR", txtAMR.Text)
      ini.INIWrite(fName, "Codes", "WfZoneActive", txtWfZoneActive.Text)
      ini.INIWrite(fName, "Codes", "WfZoneCancelled", txtWfZoneCancelled.Text)
      ini.INIWrite(fName, "Codes", "AttPriTgt", txtAttPriTgt.Text)
      ini.INIWrite(fName, "Codes", "AttSecTgt", txtAttSecTgt.Text)
      ini.INIWrite(fName, "Codes", "AttSucc", txtAttSucc.Text)
      ini.INIWrite(fName, "Codes", "AttUnSucc", txtAttUnSucc.Text)
      ini.INIWrite(fName, "Codes", "TgtObs", txtTgtObs.Text)
      ini.INIWrite(fName, "Codes", "Reattack", txtReattack.Text)
      ini.INIWrite(fName, "Codes", "LastOfTgt", txtLastOfTgt.Text)
      ini.INIWrite(fName, "Codes", "Rtb", txtRtb.Text)
      ini.INIWrite(fName, "Codes", "Spoofing", txtSpoofing.Text)
      ' ChatterMark uses the same Pri, Sec, Ter and Hq suffixes as the PackageTiming groups.
      ini.INIWrite(fName, "Codes", "ChatterMarkPri", txtChatterMarkPri.Text)
      ini.INIWrite(fName, "Codes", "ChatterMarkSec", txtChatterMarkSec.Text)
      ini.INIWrite(fName, "Codes", "ChatterMarkTer", txtChatterMarkTer.Text)
      ini.INIWrite(fName, "Codes", "ChatterMarkHq", txtChatterMarkHq.Text)
      ini.INIWrite(fName, "Codes", "LameDuck", txtLameDuck.Text)
      ini.INIWrite(fName, "Codes", "WoundedBird", txtWoundedBird.Text)
      ini.INIWrite(fName, "Codes", "Bailout", txtBailout.Text)
      ini.INIWrite(fName, "Codes", "EscortRoll", txtEscortRoll.Text)

      ' Extra11 to Extra22 come from txtExtra1_1 to txtExtra2_2 and live in the Codes section,
      ' apart from Extra1 to Extra5 in the Extra section.
      ini.INIWrite(fName, "Codes", "Extra11", txtExtra1_1.Text)
      ' Each key joins the two digits of its control name with the underscore removed, so
      ' txtExtra1_2 becomes Extra12.
      ini.INIWrite(fName, "Codes", "Extra12", txtExtra1_2.Text)
      ini.INIWrite(fName, "Codes", "Extra21", txtExtra2_1.Text)
      ini.INIWrite(fName, "Codes", "Extra22", txtExtra2_2.Text)

      ' The Briefing header fields (mission, package, callsign, airbase, aircraft, squadron,
      ' takeoff time and TOT) are read from labels. The description, task and numbered lists come
      ' from editable text boxes.
      ini.INIWrite(fName, "Briefing", "MissionName", lblBrfMission.Text)
      ini.INIWrite(fName, "Briefing", "Package", lblBrfPackage.Text)
      ini.INIWrite(fName, "Briefing", "Callsign", lblBrfCallsign.Text)
      ini.INIWrite(fName, "Briefing", "Airbase", lblBrfAirbase.Text)
      ini.INIWrite(fName, "Briefing", "Aircraft", lblBrfAircraft.Text)
      ' Squadron reads lblBrfSquad, Task reads txtBrfYourTask and YourDescp reads
      ' txtBrfYourDescription, so these keys cannot be derived from their control names.
      ini.INIWrite(fName, "Briefing", "Squadron", lblBrfSquad.Text)
      ini.INIWrite(fName, "Briefing", "Description", txtBrfDescription.Text)
      ini.INIWrite(fName, "Briefing", "Task", txtBrfYourTask.Text)
      ini.INIWrite(fName, "Briefing", "TakeoffTime", lblBrfTakeOff.Text)
      ini.INIWrite(fName, "Briefing", "TOT", lblBrfTot.Text)
      ini.INIWrite(fName, "Briefing", "YourDescp", txtBrfYourDescription.Text)
      ' The numbered lists follow: Situation 1 to 5, Intel 1 to 9, Objective 1 to 10 and Notes 1
      ' to 12. Each key number matches its text box number.
      ini.INIWrite(fName, "Briefing", "Situation1", txtBrfSituation1.Text)
      ini.INIWrite(fName, "Briefing", "Situation2", txtBrfSituation2.Text)
      ini.INIWrite(fName, "Briefing", "Situation3", txtBrfSituation3.Text)
      ini.INIWrite(fName, "Briefing", "Situation4", txtBrfSituation4.Text)
      ini.INIWrite(fName, "Briefing", "Situation5", txtBrfSituation5.Text)
      ini.INIWrite(fName, "Briefing", "Intel1", txtBrfIntel1.Text)
      ini.INIWrite(fName, "Briefing", "Intel2", txtBrfIntel2.Text)
      ini.INIWrite(fName, "Briefing", "Intel3", txtBrfIntel3.Text)
      ini.INIWrite(fName, "Briefing", "Intel4", txtBrfIntel4.Text)
      ini.INIWrite(fName, "Briefing", "Intel5", txtBrfIntel5.Text)
      ini.INIWrite(fName, "Briefing", "Intel6", txtBrfIntel6.Text)
      ini.INIWrite(fName, "Briefing", "Intel7", txtBrfIntel7.Text)
      ini.INIWrite(fName, "Briefing", "Intel8", txtBrfIntel8.Text)
      ini.INIWrite(fName, "Briefing", "Intel9", txtBrfIntel9.Text)
      ' Objective10 is the only two-digit key in the Objective list. Its number still comes
      ' straight from txtBrfObjective10.
      ini.INIWrite(fName, "Briefing", "Objective1", txtBrfObjective1.Text)
      ini.INIWrite(fName, "Briefing", "Objective2", txtBrfObjective2.Text)
      ini.INIWrite(fName, "Briefing", "Objective3", txtBrfObjective3.Text)
      ini.INIWrite(fName, "Briefing", "Objective4", txtBrfObjective4.Text)
      ini.INIWrite(fName, "Briefing", "Objective5", txtBrfObjective5.Text)
      ini.INIWrite(fName, "Briefing", "Objective6", txtBrfObjective6.Text)
      ini.INIWrite(fName, "Briefing", "Objective7", txtBrfObjective7.Text)
      ini.INIWrite(fName, "Briefing", "Objective8", txtBrfObjective8.Text)
      ini.INIWrite(fName, "Briefing", "Objective9", txtBrfObjective9.Text)
      ini.INIWrite(fName, "Briefing", "Objective10", txtBrfObjective10.Text)
      ini.INIWrite(fName, "Briefing", "Notes1", txtBrfNotes1.Text)
      ini.INIWrite(fName, "Briefing", "Notes2", txtBrfNotes2.Text)
      ini.INIWrite(fName, "Briefing", "Notes3", txtBrfNotes3.Text)
      ini.INIWrite(fName, "Briefing", "Notes4", txtBrfNotes4.Text)
      ini.INIWrite(fName, "Briefing", "Notes5", txtBrfNotes5.Text)
      ini.INIWrite(fName, "Briefing", "Notes6", txtBrfNotes6.Text)
      ini.INIWrite(fName, "Briefing", "Notes7", txtBrfNotes7.Text)
      ini.INIWrite(fName, "Briefing", "Notes8", txtBrfNotes8.Text)
      ini.INIWrite(fName, "Briefing", "Notes9", txtBrfNotes9.Text)
      ini.INIWrite(fName, "Briefing", "Notes10", txtBrfNotes10.Text)
      ini.INIWrite(fName, "Briefing", "Notes11", txtBrfNotes11.Text)
      ' Notes12 is the last key written. The remembered file name and the cursor change run only
      ' after it.
      ini.INIWrite(fName, "Briefing", "Notes12", txtBrfNotes12.Text)

      ' This runs only after every write above has returned, so a save that throws midway leaves
      ' the previous file name remembered.
      fclsMain.strLastDataCardFile = fName
      ' The cursor is set to Arrow, not restored to whatever it was before the save.
      fclsMain.Cursor = Cursors.Arrow

   End Sub
End Class
