' Fills the communications card of the data card control from its five package slots.
' FillCommCardPackages reads each filled slot's flight waypoints in fclsMain.FlightTable and
' stores the push time, push altitude, target time and hold STPT data in the Packages array. It
' zeroes the times when a slot has no callsign or a lookup fails. FillCommCard then writes one row
' of labels and text boxes per slot from those Packages fields, the selected airport's TL value,
' the radio buttons and the frequency text boxes, and leaves a cell blank wherever its source
' value is zero. Both methods return at once while fclsMain.blnSelectingFlight is set;
' FillCommCard also waits for fclsMain.blnLoaded, and it ends by calling SetRouteStpts and
' FillFltPlan and setting the standard QNH and transition level boxes.
Option Strict Off
Option Explicit On

Imports DorveTo
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Slots 0 to 4 are handled by five identical blocks, so any change to the rule has to be made
    ''' in every block. A zero in PushTime, PushAlt or TargetTime is what FillCommCard treats as not
    ''' known, and it shows that value as a blank cell.
    ''' </summary>
    Public Sub FillCommCardPackages()
        'Uses flightinformation to update the package information
        'used after HMS already updates the flight information table

        If fclsMain.blnSelectingFlight Then Exit Sub

        ' Under VB string comparison a Nothing callsign equals "", so both tests pick the same
        ' slots. An empty slot gets its three times zeroed but keeps its hold fields from before.
        If Packages(0).Callsign = Nothing Or Packages(0).Callsign = "" Then
            Packages(0).PushTime = 0
            Packages(0).PushAlt = 0
            Packages(0).TargetTime = 0
        Else
            ' If any lookup in this Try throws, the Catch zeroes PushTime, PushAlt and TargetTime,
            ' even those already assigned before the throw. HoldStpt, HoldStptStr and HoldAlt keep
            ' whatever value they held when the failure happened.
            Try
                ' Each value comes from the waypoint at the slot's stored index in the flight at
                ' FltNr. An index outside either table throws, and control lands in the Catch
                ' below.
                Packages(0).PushTime = fclsMain.FlightTable(Packages(0).FltNr).waypoints(Packages(0).PushStpt).Arrive
                ' GridZ is scaled by ten. For example, a GridZ of 2500 gives a PushAlt of 25000,
                ' which FillCommCard prints with a trailing foot mark.
                Packages(0).PushAlt = fclsMain.FlightTable(Packages(0).FltNr).waypoints(Packages(0).PushStpt).GridZ * 10
                Packages(0).TargetTime = fclsMain.FlightTable(Packages(0).FltNr).waypoints(Packages(0).TargetStpt).Arrive
                ' GetFlightHoldStpt supplies an index into the same waypoints list, and both the
                ' label and the altitude lookup below use it.
                Packages(0).HoldStpt = GetFlightHoldStpt(Packages(0).FltNr)
                ' The stored index counts from zero but the label counts from one, so index 3
                ' yields " STPT 4", leading space included.
                Packages(0).HoldStptStr = " STPT " & CStr(Packages(0).HoldStpt + 1)
                Packages(0).HoldAlt = fclsMain.FlightTable(Packages(0).FltNr).waypoints(Packages(0).HoldStpt).GridZ * 10
            Catch ex As Exception
                'do not set lblError.text, unnecessary
                Packages(0).PushTime = 0
                Packages(0).PushAlt = 0
                Packages(0).TargetTime = 0
            End Try
        End If

        ' Slot 1 follows the same rules as slot 0, and its values feed the second row of the card.
        If Packages(1).Callsign = Nothing Or Packages(1).Callsign = "" Then
            Packages(1).PushTime = 0
            Packages(1).PushAlt = 0
            Packages(1).TargetTime = 0
        Else
            Try
                Packages(1).PushTime = fclsMain.FlightTable(Packages(1).FltNr).waypoints(Packages(1).PushStpt).Arrive
                Packages(1).PushAlt = fclsMain.FlightTable(Packages(1).FltNr).waypoints(Packages(1).PushStpt).GridZ * 10
                Packages(1).TargetTime = fclsMain.FlightTable(Packages(1).FltNr).waypoints(Packages(1).TargetStpt).Arrive
                Packages(1).HoldStpt = GetFlightHoldStpt(Packages(1).FltNr)
                Packages(1).HoldStptStr = " STPT " & CStr(Packages(1).HoldStpt + 1)
                Packages(1).HoldAlt = fclsMain.FlightTable(Packages(1).FltNr).waypoints(Packages(1).HoldStpt).GridZ * 10
            Catch ex As Exception
                'do not set lblError.text, unnecessary
                Packages(1).PushTime = 0
                Packages(1).PushAlt = 0
                Packages(1).TargetTime = 0
            End Try
        End If

        ' Slot 2 feeds the third row. A failure here only resets this slot, because each slot has
        ' its own Try.
        If Packages(2).Callsign = Nothing Or Packages(2).Callsign = "" Then
            Packages(2).PushTime = 0
            Packages(2).PushAlt = 0
            Packages(2).TargetTime = 0
        Else
            Try
                Packages(2).PushTime = fclsMain.FlightTable(Packages(2).FltNr).waypoints(Packages(2).PushStpt).Arrive
                Packages(2).PushAlt = fclsMain.FlightTable(Packages(2).FltNr).waypoints(Packages(2).PushStpt).GridZ * 10
                Packages(2).TargetTime = fclsMain.FlightTable(Packages(2).FltNr).waypoints(Packages(2).TargetStpt).Arrive
                Packages(2).HoldStpt = GetFlightHoldStpt(Packages(2).FltNr)
                Packages(2).HoldStptStr = " STPT " & CStr(Packages(2).HoldStpt + 1)
                Packages(2).HoldAlt = fclsMain.FlightTable(Packages(2).FltNr).waypoints(Packages(2).HoldStpt).GridZ * 10
            Catch ex As Exception
                'do not set lblError.text, unnecessary
                Packages(2).PushTime = 0
                Packages(2).PushAlt = 0
                Packages(2).TargetTime = 0
            End Try
        End If

        ' Slot 3 feeds the fourth row, with the same empty-slot and failure handling.
        If Packages(3).Callsign = Nothing Or Packages(3).Callsign = "" Then
            Packages(3).PushTime = 0
            Packages(3).PushAlt = 0
            Packages(3).TargetTime = 0
        Else
            Try
                Packages(3).PushTime = fclsMain.FlightTable(Packages(3).FltNr).waypoints(Packages(3).PushStpt).Arrive
                Packages(3).PushAlt = fclsMain.FlightTable(Packages(3).FltNr).waypoints(Packages(3).PushStpt).GridZ * 10
                Packages(3).TargetTime = fclsMain.FlightTable(Packages(3).FltNr).waypoints(Packages(3).TargetStpt).Arrive
                Packages(3).HoldStpt = GetFlightHoldStpt(Packages(3).FltNr)
                Packages(3).HoldStptStr = " STPT " & CStr(Packages(3).HoldStpt + 1)
                Packages(3).HoldAlt = fclsMain.FlightTable(Packages(3).FltNr).waypoints(Packages(3).HoldStpt).GridZ * 10
            Catch ex As Exception
                'do not set lblError.text, unnecessary
                Packages(3).PushTime = 0
                Packages(3).PushAlt = 0
                Packages(3).TargetTime = 0
            End Try
        End If

        ' Slot 4 is the last slot and feeds the fifth row.
        If Packages(4).Callsign = Nothing Or Packages(4).Callsign = "" Then
            Packages(4).PushTime = 0
            Packages(4).PushAlt = 0
            Packages(4).TargetTime = 0
        Else
            Try
                Packages(4).PushTime = fclsMain.FlightTable(Packages(4).FltNr).waypoints(Packages(4).PushStpt).Arrive
                Packages(4).PushAlt = fclsMain.FlightTable(Packages(4).FltNr).waypoints(Packages(4).PushStpt).GridZ * 10
                Packages(4).TargetTime = fclsMain.FlightTable(Packages(4).FltNr).waypoints(Packages(4).TargetStpt).Arrive
                Packages(4).HoldStpt = GetFlightHoldStpt(Packages(4).FltNr)
                Packages(4).HoldStptStr = " STPT " & CStr(Packages(4).HoldStpt + 1)
                Packages(4).HoldAlt = fclsMain.FlightTable(Packages(4).FltNr).waypoints(Packages(4).HoldStpt).GridZ * 10
            Catch ex As Exception
                'do not set lblError.text, unnecessary
                Packages(4).PushTime = 0
                Packages(4).PushAlt = 0
                Packages(4).TargetTime = 0
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads only Packages fields and card controls, never the flight table, so it shows whatever
    ''' FillCommCardPackages or other code last stored in Packages.
    ''' </summary>
    Public Sub FillCommCard()
        'Doesn't always match the 3. Comms card tab, but should at start of mission
        'this function holds values until package times have been entered
        'Fill comm package
        'Fill Push info

        If Not fclsMain.blnLoaded Then Exit Sub
        ' Both guards leave every comm card control with its previous text.
        If fclsMain.blnSelectingFlight Then Exit Sub

        Dim intAptRow As Integer
        Dim intLaserThresholdFt As Integer
        Dim intTransAltFt As Integer

        ' The airport row for fclsMain.intSelApt supplies the TL value, and a TL of 0 is replaced
        ' by 180.
        intAptRow = fclsMain.GetAirportRow(fclsMain.intSelApt)
        'Check TL
        If fclsMain.AirportTable(intAptRow).TL = 0 Then
            intLaserThresholdFt = 180
        Else
            intLaserThresholdFt = fclsMain.AirportTable(intAptRow).TL
        End If
        ' The transition altitude is the TL value times 100: a TL of 180 gives 18000 and a TL of
        ' 100 gives 10000. The hold altitude test below compares against the same product.
        intTransAltFt = intLaserThresholdFt * 100

        'Mission card package
        lblCommPackage.Text = lblPackage1.Text & " " & lblMission.Text

        ' A "* " prefix marks the slot whose radio button is checked, and two spaces keep
        ' unchecked callsigns aligned. The prefix is later copied into lblCommCalls, and an empty
        ' slot overwrites this label with "" further down.
        If rbnCallsign1.Checked Then
            lblCommCallsign1.Text = "* " & Packages(0).Callsign
        Else
            lblCommCallsign1.Text = "  " & Packages(0).Callsign
        End If
        If rbnCallsign2.Checked Then
            lblCommCallsign2.Text = "* " & Packages(1).Callsign
        Else
            lblCommCallsign2.Text = "  " & Packages(1).Callsign
        End If
        If rbnCallsign3.Checked Then
            lblCommCallsign3.Text = "* " & Packages(2).Callsign
        Else
            lblCommCallsign3.Text = "  " & Packages(2).Callsign
        End If
        If rbnCallsign4.Checked Then
            lblCommCallsign4.Text = "* " & Packages(3).Callsign
        Else
            lblCommCallsign4.Text = "  " & Packages(3).Callsign
        End If
        If rbnCallsign5.Checked Then
            lblCommCallsign5.Text = "* " & Packages(4).Callsign
        Else
            lblCommCallsign5.Text = "  " & Packages(4).Callsign
        End If

        ' An empty slot clears every cell of its row, including the callsign label written just
        ' above.
        If Packages(0).Callsign = Nothing Or Packages(0).Callsign = "" Then
            lblCommCallsign1.Text = ""
            lblCommAc1.Text = ""
            lblCommTask1.Text = ""
            lblCommTO1.Text = ""
            lblCommTaxi1.Text = ""
            txtCommHoldPt1.Text = ""
            txtCommHoldAlt1.Text = ""
            lblCommCalls1.Text = ""
            lblCommFreq1.Text = ""
            lblCommTcn1.Text = ""
            txtCommTransAlt1.Text = ""
            lblCommPushTime1.Text = ""
            lblCommPushAlt1.Text = ""
            lblCommTot1.Text = ""
        Else
            ' When TakeOffTime is 0, only the takeoff and taxi cells are blanked. The hold point
            ' and hold altitude boxes are set only in the Else branch, so here they keep whatever
            ' text they had before.
            If Packages(0).TakeOffTime = 0 Then
                lblCommTO1.Text = ""
                lblCommTaxi1.Text = ""
            Else
                lblCommTO1.Text = L.GetTime(Packages(0).TakeOffTime)
                ' The taxi cell shows the takeoff time less TaxiTime, passed through L.GetTime
                ' like the other times.
                lblCommTaxi1.Text = L.GetTime(Packages(0).TakeOffTime - TaxiTime)
                txtCommHoldPt1.Text = Packages(0).HoldStptStr
                ' Hold altitudes at or above TL times 100 print as a flight level, and lower ones
                ' print in feet. With TL 180, a HoldAlt of 20000 gives "FL200" and 15000 gives
                ' "15000'". The / operator yields a Double, so a value that is not a multiple of
                ' 100 keeps a fractional part.
                If Packages(0).HoldAlt >= intLaserThresholdFt * 100 Then
                    txtCommHoldAlt1.Text = "FL" & (Packages(0).HoldAlt / 100)
                Else
                    txtCommHoldAlt1.Text = CStr(Packages(0).HoldAlt) & "'"
                End If
            End If
            ' The transition altitude is the same airport value for every row, but a row shows it
            ' only when its slot has a push time.
            If Packages(0).PushTime = 0 Then
                txtCommTransAlt1.Text = ""
                lblCommPushTime1.Text = ""
                lblCommPushAlt1.Text = ""
            Else
                txtCommTransAlt1.Text = CStr(intTransAltFt) & "'"
                lblCommPushTime1.Text = L.GetTime(Packages(0).PushTime)
                lblCommPushAlt1.Text = CStr(Packages(0).PushAlt) & "'"
            End If
            ' Like the other time cells, a target time of exactly 0 is shown as blank.
            If Packages(0).TargetTime = 0 Then
                lblCommTot1.Text = ""
            Else
                lblCommTot1.Text = L.GetTime(Packages(0).TargetTime)
            End If
            ' These cells are written whatever the times hold. lblCommCalls has to follow the
            ' callsign label because it copies that label's text, including the marker.
            lblCommAc1.Text = Packages(0).AC_Nr & " " & Packages(0).AC_Type
            lblCommCalls1.Text = lblCommCallsign1.Text
            lblCommTask1.Text = Packages(0).Task

            ' The frequency and TCN cells copy text from this slot's own boxes on the card, not
            ' from package data.
            lblCommFreq1.Text = txtC1_VHF.Text
            lblCommTcn1.Text = txtTCN_1.Text
        End If

        ' The second row follows the first row's rules and uses Packages(1).
        If Packages(1).Callsign = Nothing Or Packages(1).Callsign = "" Then
            lblCommCallsign2.Text = ""
            lblCommAc2.Text = ""
            lblCommTask2.Text = ""
            lblCommTO2.Text = ""
            lblCommTaxi2.Text = ""
            txtCommHoldPt2.Text = ""
            txtCommHoldAlt2.Text = ""
            lblCommCalls2.Text = ""
            lblCommFreq2.Text = ""
            lblCommTcn2.Text = ""
            txtCommTransAlt2.Text = ""
            lblCommPushTime2.Text = ""
            lblCommPushAlt2.Text = ""
            lblCommTot2.Text = ""
        Else
            If Packages(1).TakeOffTime = 0 Then
                lblCommTO2.Text = ""
                lblCommTaxi2.Text = ""
            Else
                lblCommTO2.Text = L.GetTime(Packages(1).TakeOffTime)
                lblCommTaxi2.Text = L.GetTime(Packages(1).TakeOffTime - TaxiTime)
                txtCommHoldPt2.Text = Packages(1).HoldStptStr
                ' The flight level threshold is the same airport product used for row one.
                If Packages(1).HoldAlt >= intLaserThresholdFt * 100 Then
                    txtCommHoldAlt2.Text = "FL" & (Packages(1).HoldAlt / 100)
                Else
                    txtCommHoldAlt2.Text = CStr(Packages(1).HoldAlt) & "'"
                End If
            End If
            If Packages(1).PushTime = 0 Then
                txtCommTransAlt2.Text = ""
                lblCommPushTime2.Text = ""
                lblCommPushAlt2.Text = ""
            Else
                txtCommTransAlt2.Text = CStr(intTransAltFt) & "'"
                lblCommPushTime2.Text = L.GetTime(Packages(1).PushTime)
                lblCommPushAlt2.Text = CStr(Packages(1).PushAlt) & "'"
            End If
            If Packages(1).TargetTime = 0 Then
                lblCommTot2.Text = ""
            Else
                lblCommTot2.Text = L.GetTime(Packages(1).TargetTime)
            End If
            lblCommAc2.Text = Packages(1).AC_Nr & " " & Packages(1).AC_Type
            lblCommCalls2.Text = lblCommCallsign2.Text
            lblCommTask2.Text = Packages(1).Task

            ' Row two takes its frequency and TCN from txtC2_VHF and txtTCN_2.
            lblCommFreq2.Text = txtC2_VHF.Text
            lblCommTcn2.Text = txtTCN_2.Text
        End If

        ' The third row uses Packages(2), with the same blanking rules for empty slots and zero
        ' times.
        If Packages(2).Callsign = Nothing Or Packages(2).Callsign = "" Then
            lblCommCallsign3.Text = ""
            lblCommAc3.Text = ""
            lblCommTask3.Text = ""
            lblCommTO3.Text = ""
            lblCommTaxi3.Text = ""
            txtCommHoldPt3.Text = ""
            txtCommHoldAlt3.Text = ""
            lblCommCalls3.Text = ""
            lblCommFreq3.Text = ""
            lblCommTcn3.Text = ""
            txtCommTransAlt3.Text = ""
            lblCommPushTime3.Text = ""
            lblCommPushAlt3.Text = ""
            lblCommTot3.Text = ""
        Else
            If Packages(2).TakeOffTime = 0 Then
                lblCommTO3.Text = ""
                lblCommTaxi3.Text = ""
            Else
                lblCommTO3.Text = L.GetTime(Packages(2).TakeOffTime)
                lblCommTaxi3.Text = L.GetTime(Packages(2).TakeOffTime - TaxiTime)
                txtCommHoldPt3.Text = Packages(2).HoldStptStr
                ' With TL 180, a HoldAlt of 18000 is exactly at the threshold and prints as
                ' "FL180".
                If Packages(2).HoldAlt >= intLaserThresholdFt * 100 Then
                    txtCommHoldAlt3.Text = "FL" & (Packages(2).HoldAlt / 100)
                Else
                    txtCommHoldAlt3.Text = CStr(Packages(2).HoldAlt) & "'"
                End If
            End If
            If Packages(2).PushTime = 0 Then
                txtCommTransAlt3.Text = ""
                lblCommPushTime3.Text = ""
                lblCommPushAlt3.Text = ""
            Else
                txtCommTransAlt3.Text = CStr(intTransAltFt) & "'"
                lblCommPushTime3.Text = L.GetTime(Packages(2).PushTime)
                lblCommPushAlt3.Text = CStr(Packages(2).PushAlt) & "'"
            End If
            If Packages(2).TargetTime = 0 Then
                lblCommTot3.Text = ""
            Else
                lblCommTot3.Text = L.GetTime(Packages(2).TargetTime)
            End If
            lblCommAc3.Text = Packages(2).AC_Nr & " " & Packages(2).AC_Type
            lblCommCalls3.Text = lblCommCallsign3.Text
            lblCommTask3.Text = Packages(2).Task


            ' Row three reads txtC3_VHF and txtTCN_3.
            lblCommFreq3.Text = txtC3_VHF.Text
            lblCommTcn3.Text = txtTCN_3.Text
        End If

        ' The fourth row uses Packages(3).
        If Packages(3).Callsign = Nothing Or Packages(3).Callsign = "" Then
            lblCommCallsign4.Text = ""
            lblCommAc4.Text = ""
            lblCommTask4.Text = ""
            lblCommTO4.Text = ""
            lblCommTaxi4.Text = ""
            txtCommHoldPt4.Text = ""
            txtCommHoldAlt4.Text = ""
            lblCommCalls4.Text = ""
            lblCommFreq4.Text = ""
            lblCommTcn4.Text = ""
            txtCommTransAlt4.Text = ""
            lblCommPushTime4.Text = ""
            lblCommPushAlt4.Text = ""
            lblCommTot4.Text = ""
        Else
            If Packages(3).TakeOffTime = 0 Then
                lblCommTO4.Text = ""
                lblCommTaxi4.Text = ""
            Else
                lblCommTO4.Text = L.GetTime(Packages(3).TakeOffTime)
                lblCommTaxi4.Text = L.GetTime(Packages(3).TakeOffTime - TaxiTime)
                txtCommHoldPt4.Text = Packages(3).HoldStptStr
                If Packages(3).HoldAlt >= intLaserThresholdFt * 100 Then
                    txtCommHoldAlt4.Text = "FL" & (Packages(3).HoldAlt / 100)
                Else
                    txtCommHoldAlt4.Text = CStr(Packages(3).HoldAlt) & "'"
                End If
            End If
            If Packages(3).PushTime = 0 Then
                txtCommTransAlt4.Text = ""
                lblCommPushTime4.Text = ""
                lblCommPushAlt4.Text = ""
            Else
                txtCommTransAlt4.Text = CStr(intTransAltFt) & "'"
                lblCommPushTime4.Text = L.GetTime(Packages(3).PushTime)
                lblCommPushAlt4.Text = CStr(Packages(3).PushAlt) & "'"
            End If
            If Packages(3).TargetTime = 0 Then
                lblCommTot4.Text = ""
            Else
                lblCommTot4.Text = L.GetTime(Packages(3).TargetTime)
            End If
            lblCommAc4.Text = Packages(3).AC_Nr & " " & Packages(3).AC_Type
            lblCommCalls4.Text = lblCommCallsign4.Text
            lblCommTask4.Text = Packages(3).Task


            ' Row four reads txtC4_VHF and txtTCN_4.
            lblCommFreq4.Text = txtC4_VHF.Text
            lblCommTcn4.Text = txtTCN_4.Text
        End If

        ' The fifth and last row uses Packages(4).
        If Packages(4).Callsign = Nothing Or Packages(4).Callsign = "" Then
            lblCommCallsign5.Text = ""
            lblCommAc5.Text = ""
            lblCommTask5.Text = ""
            lblCommTO5.Text = ""
            lblCommTaxi5.Text = ""
            txtCommHoldPt5.Text = ""
            txtCommHoldAlt5.Text = ""
            lblCommCalls5.Text = ""
            lblCommFreq5.Text = ""
            lblCommTcn5.Text = ""
            txtCommTransAlt5.Text = ""
            lblCommPushTime5.Text = ""
            lblCommPushAlt5.Text = ""
            lblCommTot5.Text = ""
        Else
            If Packages(4).TakeOffTime = 0 Then
                lblCommTO5.Text = ""
                lblCommTaxi5.Text = ""
            Else
                lblCommTO5.Text = L.GetTime(Packages(4).TakeOffTime)
                lblCommTaxi5.Text = L.GetTime(Packages(4).TakeOffTime - TaxiTime)
                txtCommHoldPt5.Text = Packages(4).HoldStptStr
                If Packages(4).HoldAlt >= intLaserThresholdFt * 100 Then
                    txtCommHoldAlt5.Text = "FL" & (Packages(4).HoldAlt / 100)
                Else
                    txtCommHoldAlt5.Text = CStr(Packages(4).HoldAlt) & "'"
                End If
            End If
            If Packages(4).PushTime = 0 Then
                txtCommTransAlt5.Text = ""
                lblCommPushTime5.Text = ""
                lblCommPushAlt5.Text = ""
            Else
                txtCommTransAlt5.Text = CStr(intTransAltFt) & "'"
                lblCommPushTime5.Text = L.GetTime(Packages(4).PushTime)
                lblCommPushAlt5.Text = CStr(Packages(4).PushAlt) & "'"
            End If
            If Packages(4).TargetTime = 0 Then
                lblCommTot5.Text = ""
            Else
                lblCommTot5.Text = L.GetTime(Packages(4).TargetTime)
            End If
            lblCommAc5.Text = Packages(4).AC_Nr & " " & Packages(4).AC_Type
            lblCommCalls5.Text = lblCommCallsign5.Text
            lblCommTask5.Text = Packages(4).Task


            ' Row five reads txtC5_VHF and txtTCN_5.
            lblCommFreq5.Text = txtC5_VHF.Text
            lblCommTcn5.Text = txtTCN_5.Text
        End If

        'update stpts
        SetRouteStpts()

        'update fltplan
        FillFltPlan()

        ' The standard QNH text depends only on blnKmSm: "1013" when it is set and "29.92"
        ' otherwise.
        If blnKmSm Then
            txtStdQnh.Text = "1013"
        Else
            txtStdQnh.Text = "29.92"
        End If
        ' The transit level box uses the TL value itself, for example FL180, while the rows use
        ' that value times 100.
        txtTransitLvl.Text = "FL" & intLaserThresholdFt
    End Sub

End Class
