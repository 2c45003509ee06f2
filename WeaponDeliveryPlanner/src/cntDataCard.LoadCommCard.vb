' Loads a voice-communications data card from an INI-style file into this control, through one
' clsIni reader keyed by section and key name. Hold steerpoints, hold altitudes and transition
' altitudes go into the first five entries of Packages, each group inside its own Try with an
' empty Catch. Everything after that is copied as text into labels, text boxes and numeric
' controls without any Try. Each RouteStpt value is a slash-separated line;
' fclsMain.FirstWordSlash takes the leading field and fclsMain.CutFirstWordSlash drops it, so the
' line is consumed field by field. The wait cursor is set on fclsMain first, and the file name is
' stored in fclsMain.strLastDataCardFile just before the cursor is reset at the very end.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region " Voice Communications Card "
    ''' <summary>
    ''' Fills the whole comm card from the file named by fName, overwriting each field that has a
    ''' key read below. The numeric steerpoint controls are set only when their field is valid, so
    ''' they can keep values from an earlier card.
    ''' </summary>
    Public Sub LoadCommCard(ByVal fName As String)
        ' The cursor belongs to the main form, not this control. It is set back to Arrow on the
        ' last line, which runs only if nothing outside the Try blocks throws.
        fclsMain.Cursor = Cursors.WaitCursor
        ' One reader instance serves every section of the file, from CommPackage through Codes.
        Dim cINI As New clsIni
        Dim nextLine As String

        ' The five hold steerpoint strings are stored exactly as read, with no parsing. An
        ' exception from any read ends the block, so the later packages keep whatever HoldStptStr
        ' they held before.
        Try

            Packages(0).HoldStptStr = cINI.INIRead(fName, "CommPackage", "HoldPt1")
            Packages(1).HoldStptStr = cINI.INIRead(fName, "CommPackage", "HoldPt2")
            Packages(2).HoldStptStr = cINI.INIRead(fName, "CommPackage", "HoldPt3")
            Packages(3).HoldStptStr = cINI.INIRead(fName, "CommPackage", "HoldPt4")
            Packages(4).HoldStptStr = cINI.INIRead(fName, "CommPackage", "HoldPt5")
        Catch ex As Exception
        End Try

        ' All five hold altitudes share one Try. An empty or missing key reads as 0, so each
        ' package gets its own value and none keeps the previous card's HoldAlt.
        Try
            Dim alt_str As String
            alt_str = cINI.INIRead(fName, "CommPackage", "HoldAlt1")
            ' Apostrophes are removed before conversion, so "12'000" becomes 12000, and the text is
            ' upper-cased, so "fl250" reads like "FL250".
            alt_str = UCase(Replace(alt_str, "'", ""))
            ' InStr returns the match position, and any non-zero position counts as True. "FL250"
            ' becomes 250 * 100 = 25000.
            If InStr(alt_str, "FL") Then
                alt_str = Replace(alt_str, "FL", "")
                ' The text left after "FL" is multiplied as a string, so Visual Basic converts it
                ' to a number first. "FL 250" works because the leading blank is allowed. "FL25A"
                ' throws, and the empty Catch below then skips every later HoldAlt in this block.
                Packages(0).HoldAlt = CInt(alt_str * 100)
            Else
                ' Val reads an empty or missing key as 0.
                Packages(0).HoldAlt = CInt(Val(alt_str))
            End If

            ' HoldAlt2 through HoldAlt5 repeat the same steps for Packages(1) through Packages(4).
            ' Because they share one Try, a bad value in an earlier key stops the later ones from
            ' being assigned.
            alt_str = cINI.INIRead(fName, "CommPackage", "HoldAlt2")
            alt_str = UCase(Replace(alt_str, "'", ""))
            If InStr(alt_str, "FL") Then
                alt_str = Replace(alt_str, "FL", "")
                Packages(1).HoldAlt = CInt(alt_str * 100)
            Else
                ' Val ignores blanks and stops at the first character it cannot read. "12 000"
                ' gives 12000 and "9000FT" gives 9000, so unit suffixes never raise an error on
                ' this branch.
                Packages(1).HoldAlt = CInt(Val(alt_str))
            End If

            alt_str = cINI.INIRead(fName, "CommPackage", "HoldAlt3")
            alt_str = UCase(Replace(alt_str, "'", ""))
            If InStr(alt_str, "FL") Then
                alt_str = Replace(alt_str, "FL", "")
                Packages(2).HoldAlt = CInt(alt_str * 100)
            Else
                Packages(2).HoldAlt = CInt(Val(alt_str))
            End If
            alt_str = cINI.INIRead(fName, "CommPackage", "HoldAlt4")
            alt_str = UCase(Replace(alt_str, "'", ""))
            If InStr(alt_str, "FL") Then
                alt_str = Replace(alt_str, "FL", "")
                Packages(3).HoldAlt = CInt(alt_str * 100)
            Else
                Packages(3).HoldAlt = CInt(Val(alt_str))
            End If

            alt_str = cINI.INIRead(fName, "CommPackage", "HoldAlt5")
            alt_str = UCase(Replace(alt_str, "'", ""))
            If InStr(alt_str, "FL") Then
                alt_str = Replace(alt_str, "FL", "")
                Packages(4).HoldAlt = CInt(alt_str * 100)
            Else
                Packages(4).HoldAlt = CInt(Val(alt_str))
            End If
        Catch ex As Exception
        End Try

        ' Transition altitudes have no flight-level handling. Val reads a value such as "FL60", or
        ' an empty key, as 0.
        Try
            ' This separate Try lets a failure in the hold altitudes leave the transition
            ' altitudes unaffected. Here only apostrophes are stripped; there is no upper-casing
            ' and no flight-level branch.
            Dim alt_str As String
            alt_str = cINI.INIRead(fName, "CommPackage", "TransAlt1")
            alt_str = Replace(alt_str, "'", "")
            ' Val returns a Double and CInt rounds it to the nearest integer, so "4500.6" gives
            ' 4501. A value beyond Integer range throws, which ends this block for the remaining
            ' packages.
            Packages(0).TransAlt = CInt(Val(alt_str))

            alt_str = cINI.INIRead(fName, "CommPackage", "TransAlt2")
            alt_str = Replace(alt_str, "'", "")
            Packages(1).TransAlt = CInt(Val(alt_str))

            alt_str = cINI.INIRead(fName, "CommPackage", "TransAlt3")
            alt_str = Replace(alt_str, "'", "")
            Packages(2).TransAlt = CInt(Val(alt_str))

            alt_str = cINI.INIRead(fName, "CommPackage", "TransAlt4")
            alt_str = Replace(alt_str, "'", "")
            Packages(3).TransAlt = CInt(Val(alt_str))

            alt_str = cINI.INIRead(fName, "CommPackage", "TransAlt5")
            alt_str = Replace(alt_str, "'", "")
            Packages(4).TransAlt = CInt(Val(alt_str))

        Catch ex As Exception
        End Try
        ' From here to the end no Try is present, and values go to the controls as plain text with
        ' no range or format check. The runway taxi times are shown in labels, not editable boxes.
        txtRwy1.Text = cINI.INIRead(fName, "Taxi", "Rwy1")
        txtRwy2.Text = cINI.INIRead(fName, "Taxi", "Rwy2")
        lblRwyTaxiTime1.Text = cINI.INIRead(fName, "Taxi", "Time1")
        lblRwyTaxiTime2.Text = cINI.INIRead(fName, "Taxi", "Time2")

        ' The pressure fields are copied as text; nothing here converts or checks them.
        txtStdQnh.Text = cINI.INIRead(fName, "Pressure", "StdQnh")
        txtForceQnh.Text = cINI.INIRead(fName, "Pressure", "ForceQnh")
        txtTransitLvl.Text = cINI.INIRead(fName, "Pressure", "TL")
        txtMSAA.Text = cINI.INIRead(fName, "Pressure", "MSAA")

        Dim swing_str As String
        Dim nextStpt As String
        Dim stptNum As String
        Dim stptLat As String
        Dim stptLon As String

        ' Trim removes surrounding blanks before the comparison. Only the exact strings "True",
        ' "true" or "1" count; "TRUE" or an empty value falls to the Else branch.
        swing_str = cINI.INIRead(fName, "RouteStpt", "Swing")
        swing_str = Trim(swing_str)
        ' The stored flag is the opposite of the file value: a true value in the file sets
        ' blnSwing to False. SetSwing runs immediately afterwards, so it always sees this inverted
        ' setting.
        If swing_str = "True" Or swing_str = "true" Or swing_str = "1" Then
            blnSwing = False
        Else
            blnSwing = True
        End If
        SetSwing()
        ' The expected layout is function/steerpoint number/latitude/longitude. For example,
        ' "IP/5/lat/lon" puts "IP" in lblCommFunc1, 5 in numRouteStpt1 and lblCommName1, and the
        ' last two fields in the latitude and longitude labels.
        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt1")

        ' A line with fewer fields is not an error. Whatever FirstWordSlash returns for the
        ' missing parts is shown as it is.
        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc1.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        ' IsNumeric is checked before CDbl, so a non-numeric field such as "A" causes no cast
        ' error. The range test accepts values strictly between 0 and 25, so "0" and "25" are
        ' skipped.
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                ' Only when the number passes both checks are the numeric control and its name
                ' label updated together. Otherwise both keep whatever they held before this call.
                numRouteStpt1.Value = CDec(nextStpt)
                lblCommName1.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat1.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon1.Text = stptLon

        ' RouteStpt2 through RouteStpt9 repeat the same four-field parse. Each writes to the
        ' controls numbered to match: lblCommFuncN, numRouteStptN, lblCommNameN, lblCommLatN and
        ' lblCommLonN.
        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt2")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc2.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt2.Value = CDec(nextStpt)
                lblCommName2.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat2.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon2.Text = stptLon

        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt3")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc3.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt3.Value = CDec(nextStpt)
                lblCommName3.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat3.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon3.Text = stptLon


        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt4")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc4.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt4.Value = CDec(nextStpt)
                lblCommName4.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat4.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon4.Text = stptLon

        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt5")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc5.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt5.Value = CDec(nextStpt)
                lblCommName5.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat5.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon5.Text = stptLon

        'Comm stpt6
        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt6")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc6.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt6.Value = CDec(nextStpt)
                lblCommName6.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat6.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon6.Text = stptLon

        'Comm stpt7
        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt7")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc7.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt7.Value = CDec(nextStpt)
                lblCommName7.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat7.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon7.Text = stptLon

        'Comm stpt8
        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt8")

        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc8.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt8.Value = CDec(nextStpt)
                lblCommName8.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat8.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon8.Text = stptLon

        'comm stpt9
        nextLine = cINI.INIRead(fName, "RouteStpt", "RouteStpt9")

        ' This is the last route line read. The file has no RouteStpt10 key here, so nine rows are
        ' filled.
        stptNum = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommFunc9.Text = stptNum

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        nextStpt = Trim(fclsMain.FirstWordSlash(nextLine))
        If IsNumeric(nextStpt) Then
            If CDbl(nextStpt) > 0 And CDbl(nextStpt) < 25 Then
                numRouteStpt9.Value = CDec(nextStpt)
                lblCommName9.Text = nextStpt
            End If
        End If

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLat = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLat9.Text = stptLat

        nextLine = Trim(fclsMain.CutFirstWordSlash(nextLine))
        stptLon = Trim(fclsMain.FirstWordSlash(nextLine))
        lblCommLon9.Text = stptLon

        ' The bullseye name is kept in the BullseyeName member as well as shown in txtBullseye.
        ' Its North and East values go to labels unchanged.
        BullseyeName = cINI.INIRead(fName, "Bullseye", "Name")
        txtBullseye.Text = BullseyeName
        lblCommBullLat.Text = cINI.INIRead(fName, "Bullseye", "North")
        lblCommBullLon.Text = cINI.INIRead(fName, "Bullseye", "East")

        'Speeds
        txtSpdMedLvl.Text = cINI.INIRead(fName, "Speed", "Med")
        txtSpdLowLvl.Text = cINI.INIRead(fName, "Speed", "Low")

        'Package Timing
        txtRamrod_0.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_0")
        ' The keys Ramrod_0 to Ramrod_9 map one to one onto txtRamrod_0 to txtRamrod_9.
        txtRamrod_1.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_1")
        txtRamrod_2.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_2")
        txtRamrod_3.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_3")
        txtRamrod_4.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_4")
        txtRamrod_5.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_5")
        txtRamrod_6.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_6")
        txtRamrod_7.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_7")
        txtRamrod_8.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_8")
        txtRamrod_9.Text = cINI.INIRead(fName, "PackageTiming", "Ramrod_9")

        txtBalt.Text = cINI.INIRead(fName, "PackageTiming", "Balt")
        txtBhead.Text = cINI.INIRead(fName, "PackageTiming", "Bhead")
        txtBnum.Text = cINI.INIRead(fName, "PackageTiming", "Bnum")
        txtBfuel.Text = cINI.INIRead(fName, "PackageTiming", "Bfuel")


        txtRollCall.Text = cINI.INIRead(fName, "PackageTiming", "RollCall")
        txtEobUpdate.Text = cINI.INIRead(fName, "PackageTiming", "EobUpdate")
        ' TakeOffToPush, TotWindow, ReAttackWindow and LastOut each have a base key plus Callsign,
        ' Pri, Sec, Ter and Hq keys. Each key goes to the text box of the same name, and nothing
        ' checks that the six values of a group agree.
        txtTakeOffToPush.Text = cINI.INIRead(fName, "PackageTiming", "TakeOffToPush")
        txtTakeOffToPushCallsign.Text = cINI.INIRead(fName, "PackageTiming", "TakeOffToPushCallsign")
        txtTakeOffToPushPri.Text = cINI.INIRead(fName, "PackageTiming", "TakeOffToPushPri")
        txtTakeOffToPushSec.Text = cINI.INIRead(fName, "PackageTiming", "TakeOffToPushSec")
        txtTakeOffToPushTer.Text = cINI.INIRead(fName, "PackageTiming", "TakeOffToPushTer")
        txtTakeOffToPushHq.Text = cINI.INIRead(fName, "PackageTiming", "TakeOffToPushHq")

        txtTotWindow.Text = cINI.INIRead(fName, "PackageTiming", "TotWindow")
        txtTotWindowCallsign.Text = cINI.INIRead(fName, "PackageTiming", "TotWindowCallsign")
        txtTotWindowPri.Text = cINI.INIRead(fName, "PackageTiming", "TotWindowPri")
        txtTotWindowSec.Text = cINI.INIRead(fName, "PackageTiming", "TotWindowSec")
        txtTotWindowTer.Text = cINI.INIRead(fName, "PackageTiming", "TotWindowTer")
        txtTotWindowHq.Text = cINI.INIRead(fName, "PackageTiming", "TotWindowHq")

        txtReAttackWindow.Text = cINI.INIRead(fName, "PackageTiming", "ReAttackWindow")
        txtReAttackWindowCallsign.Text = cINI.INIRead(fName, "PackageTiming", "ReAttackWindowCallsign")
        txtReAttackWindowPri.Text = cINI.INIRead(fName, "PackageTiming", "ReAttackWindowPri")
        txtReAttackWindowSec.Text = cINI.INIRead(fName, "PackageTiming", "ReAttackWindowSec")
        txtReAttackWindowTer.Text = cINI.INIRead(fName, "PackageTiming", "ReAttackWindowTer")
        txtReAttackWindowHq.Text = cINI.INIRead(fName, "PackageTiming", "ReAttackWindowHq")

        txtLastOut.Text = cINI.INIRead(fName, "PackageTiming", "LastOut")
        txtLastOutCallsign.Text = cINI.INIRead(fName, "PackageTiming", "LastOutCallsign")
        txtLastOutPri.Text = cINI.INIRead(fName, "PackageTiming", "LastOutPri")
        txtLastOutSec.Text = cINI.INIRead(fName, "PackageTiming", "LastOutSec")
        txtLastOutTer.Text = cINI.INIRead(fName, "PackageTiming", "LastOutTer")
        txtLastOutHq.Text = cINI.INIRead(fName, "PackageTiming", "LastOutHq")



        ' All remaining values come from the Codes section and are copied verbatim into their text
        ' boxes.
        txtAsFragged.Text = cINI.INIRead(fName, "Codes", "AsFragged")

        txtOnStation.Text = cINI.INIRead(fName, "Codes", "OnStation")
        txtOffStation.Text = cINI.INIRead(fName, "Codes", "OffStation")
        txtPushing.Text = cINI.INIRead(fName, "Codes", "Pushing")

        'Comm Codes

        txtReqRolex.Text = cINI.INIRead(fName, "Codes", "ReqRolex")
        txtRolex.Text = cINI.INIRead(fName, "Codes", "Rolex")
        txtMissionAbort.Text = cINI.INIRead(fName, "Codes", "MissionAbort")
        txtPackageAbort.Text = cINI.INIRead(fName, "Codes", "PackageAbort")
        txtMissionSucc.Text = cINI.INIRead(fName, "Codes", "MissionSucc")
        txtMissionUnSucc.Text = cINI.INIRead(fName, "Codes", "MissionUnSucc")
        txtBombJett.Text = cINI.INIRead(fName, "Codes", "BombJett")
        txtAMR.Text = cINI.INIRead(fName, "Codes", "AMR")
        txtWfZoneActive.Text = cINI.INIRead(fName, "Codes", "WfZoneActive")
        txtWfZoneCancelled.Text = cINI.INIRead(fName, "Codes", "WfZoneCancelled")
        txtAttPriTgt.Text = cINI.INIRead(fName, "Codes", "AttPriTgt")
        txtAttSecTgt.Text = cINI.INIRead(fName, "Codes", "AttSecTgt")
        txtAttSucc.Text = cINI.INIRead(fName, "Codes", "AttSucc")
        txtAttUnSucc.Text = cINI.INIRead(fName, "Codes", "AttUnSucc")
        txtTgtObs.Text = cINI.INIRead(fName, "Codes", "TgtObs")

        'PostPlanningCode
        txtReattack.Text = cINI.INIRead(fName, "Codes", "Reattack")
        txtLastOfTgt.Text = cINI.INIRead(fName, "Codes", "LastOfTgt")
        txtRtb.Text = cINI.INIRead(fName, "Codes", "Rtb")
        txtSpoofing.Text = cINI.INIRead(fName, "Codes", "Spoofing")

        txtChatterMarkPri.Text = cINI.INIRead(fName, "Codes", "ChatterMarkPri")
        txtChatterMarkSec.Text = cINI.INIRead(fName, "Codes", "ChatterMarkSec")
        txtChatterMarkTer.Text = cINI.INIRead(fName, "Codes", "ChatterMarkTer")
        txtChatterMarkHq.Text = cINI.INIRead(fName, "Codes", "ChatterMarkHq")
        txtLameDuck.Text = cINI.INIRead(fName, "Codes", "LameDuck")

        'Emergency Codes
        txtWoundedBird.Text = cINI.INIRead(fName, "Codes", "WoundedBird")
        txtBailout.Text = cINI.INIRead(fName, "Codes", "Bailout")
        txtEscortRoll.Text = cINI.INIRead(fName, "Codes", "EscortRoll")

        'MSL codes
        txtExtra1_1.Text = cINI.INIRead(fName, "Codes", "Extra11")
        ' The key names have no underscore while the boxes do. "Extra12" goes to txtExtra1_2, and
        ' "Extra21" goes to txtExtra2_1.
        txtExtra1_2.Text = cINI.INIRead(fName, "Codes", "Extra12")
        txtExtra2_1.Text = cINI.INIRead(fName, "Codes", "Extra21")
        txtExtra2_2.Text = cINI.INIRead(fName, "Codes", "Extra22")
        ' The name is stored only after every read above has completed.
        ' fclsMain.strLastDataCardFile therefore names this file only when the whole card has been
        ' copied in.
        fclsMain.strLastDataCardFile = fName

        ' The cursor is set to Arrow rather than restored to whatever it was before the call.
        fclsMain.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
