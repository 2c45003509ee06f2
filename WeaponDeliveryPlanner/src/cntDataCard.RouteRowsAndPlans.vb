' Fills the data card's route rows, bullseye and taxi-time fields, and handles the click-to-edit
' controls and plan pictures. Nine spinner selectors each pick a steerpoint number. FillFltPlan
' turns each pick into four labels: function, name, and either latitude/longitude or bearing/range
' from the flight's first waypoint. Clicking a name or taxi-time label calls HideRouteStpts and
' HideTaxi and then shows that label's spinner; hovering a function or latitude label calls them
' again; a click or value change on a spinner repaints through FillFltPlan or FillTaxi. The route
' refresh reads shared state on fclsMain (load flags, selected flight, flight table) and stops
' early until a mission and a flight with waypoints are selected.
Imports System.IO
Imports DorveTo
Imports WeaponDeliveryPlanner.Geometry
Imports WeaponDeliveryPlanner.ReformCalcs

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "Flight Plan label list updating"

    ''' <summary>
    ''' Repaints all nine route rows in one pass. The nine blocks are the same apart from the
    ''' control suffix, so a rule changed in one row has to be copied to the other eight. Each early
    ''' exit keeps whatever the labels showed before; it does not blank them.
    ''' </summary>
    Private Sub FillFltPlan()

        If fclsMain.blnLoaded = False Then Exit Sub
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        ' SelFlightNr of -1 means no flight is selected, and it is tested before FlightTable is
        ' indexed with it below.
        If fclsMain.SelFlightNr = -1 Then Exit Sub
        ' exit no flight selected

        ' If flight with no waypoints get out
        Try
            ' Any exception while reading the waypoint count, such as FlightTable having no entry
            ' at SelFlightNr, is handled like an empty flight and ends the refresh without a
            ' message.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 0 Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        ' intNMax is the highest steerpoint number that has data. With 6 waypoints, a selector set
        ' to 8 shows "STPT 8" and three blank labels, while a selector set to 6 reads index 5.
        Dim intNMax As Byte = fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints

        ' FromP is the bearing and range origin for every row: waypoint index 0 (the flight's first
        ' waypoint), whatever value selector 1 holds.
        Dim FromP, P2 As Drawing.Point

        ' STPT 1 position
        FromP.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX))
        ' Fix truncates toward zero before CInt, so a grid value of 1234.9 becomes 1234 and -5.7
        ' becomes -5; bearings and ranges are measured between these whole-unit points.
        FromP.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY))

        '*********** STPT 1 *********************
        If numRouteStpt1.Value >= 1 Then
            If numRouteStpt1.Value > intNMax Then
                lblCommFunc1.Text = ""
                lblCommName1.Text = ("STPT " & numRouteStpt1.Value)
                lblCommLat1.Text = ""
                lblCommLon1.Text = ""
            Else
                ' The function text and the latitude/longitude strings come from FlightPlan, while
                ' swing-mode positions come from fclsMain.FlightTable waypoints at the same index.
                lblCommFunc1.Text = L.ActionString(FlightPlan(numRouteStpt1.Value - 1).Action)
                lblCommName1.Text = ("STPT " & numRouteStpt1.Value)

                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                ' In swing mode the latitude label holds the bearing and the longitude label holds
                ' the range, both measured from FromP, so the same two labels serve both display
                ' modes.
                If blnSwing Then
                    ' P2 is the row's waypoint, truncated the same way as FromP. Picking STPT 1
                    ' makes P2 equal to FromP, because both read waypoint 0.
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt1.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt1.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    ' Format with "#0" rounds to a whole number, so a heading of 87.6 shows as "88
                    ' º".
                    lblCommLat1.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon1.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    ' Outside swing mode the stored latitude and longitude strings are shown as
                    ' they are, with no formatting or rounding.
                    lblCommLat1.Text = FlightPlan(numRouteStpt1.Value - 1).Latitude
                    lblCommLon1.Text = FlightPlan(numRouteStpt1.Value - 1).Longtitude
                End If
            End If
        Else
            ' The name label is blanked along with the data, so an unused row is fully empty
            ' rather than showing "STPT 0".
            lblCommFunc1.Text = ""
            lblCommName1.Text = ""
            lblCommLat1.Text = ""
            lblCommLon1.Text = ""
        End If ' ****************************************

        '*********** STPT 2 *********************
        If numRouteStpt2.Value >= 1 Then
            ' Rows 2 to 9 repeat row 1 with their own selector and labels. FromP stays fixed for
            ' all rows; P2, fltBrg and fltDst are reassigned in each row, so no value from one row
            ' carries into the next.
            If numRouteStpt2.Value > intNMax Then
                lblCommFunc2.Text = ""
                lblCommName2.Text = ("STPT " & numRouteStpt2.Value)
                lblCommLat2.Text = ""
                lblCommLon2.Text = ""
            Else
                lblCommFunc2.Text = L.ActionString(FlightPlan(numRouteStpt2.Value - 1).Action)
                lblCommName2.Text = ("STPT " & numRouteStpt2.Value)

                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt2.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt2.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat2.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon2.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat2.Text = FlightPlan(numRouteStpt2.Value - 1).Latitude
                    lblCommLon2.Text = FlightPlan(numRouteStpt2.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc2.Text = ""
            lblCommName2.Text = ""
            lblCommLat2.Text = ""
            lblCommLon2.Text = ""
        End If ' ****************************************

        '*********** STPT 3 *********************
        If numRouteStpt3.Value >= 1 Then
            If numRouteStpt3.Value > intNMax Then
                lblCommFunc3.Text = ""
                lblCommName3.Text = ("STPT " & numRouteStpt3.Value)
                lblCommLat3.Text = ""
                lblCommLon3.Text = ""
            Else
                lblCommFunc3.Text = L.ActionString(FlightPlan(numRouteStpt3.Value - 1).Action)
                lblCommName3.Text = ("STPT " & numRouteStpt3.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt3.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt3.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat3.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon3.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat3.Text = FlightPlan(numRouteStpt3.Value - 1).Latitude
                    lblCommLon3.Text = FlightPlan(numRouteStpt3.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc3.Text = ""
            lblCommName3.Text = ""
            lblCommLat3.Text = ""
            lblCommLon3.Text = ""
        End If ' ****************************************

        '*********** STPT 4 *********************
        If numRouteStpt4.Value >= 1 Then
            If numRouteStpt4.Value > intNMax Then
                lblCommFunc4.Text = ""
                lblCommName4.Text = ("STPT " & numRouteStpt4.Value)
                lblCommLat4.Text = ""
                lblCommLon4.Text = ""
            Else
                lblCommFunc4.Text = L.ActionString(FlightPlan(numRouteStpt4.Value - 1).Action)
                lblCommName4.Text = ("STPT " & numRouteStpt4.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt4.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt4.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat4.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon4.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat4.Text = FlightPlan(numRouteStpt4.Value - 1).Latitude
                    lblCommLon4.Text = FlightPlan(numRouteStpt4.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc4.Text = ""
            lblCommName4.Text = ""
            lblCommLat4.Text = ""
            lblCommLon4.Text = ""
        End If ' ****************************************

        '*********** STPT 5 *********************
        If numRouteStpt5.Value >= 1 Then
            If numRouteStpt5.Value > intNMax Then
                lblCommFunc5.Text = ""
                lblCommName5.Text = ("STPT " & numRouteStpt5.Value)
                lblCommLat5.Text = ""
                lblCommLon5.Text = ""
            Else
                lblCommFunc5.Text = L.ActionString(FlightPlan(numRouteStpt5.Value - 1).Action)
                lblCommName5.Text = ("STPT " & numRouteStpt5.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt5.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt5.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat5.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon5.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat5.Text = FlightPlan(numRouteStpt5.Value - 1).Latitude
                    lblCommLon5.Text = FlightPlan(numRouteStpt5.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc5.Text = ""
            lblCommName5.Text = ""
            lblCommLat5.Text = ""
            lblCommLon5.Text = ""
        End If ' ****************************************

        '*********** STPT 6 *********************
        If numRouteStpt6.Value >= 1 Then
            If numRouteStpt6.Value > intNMax Then
                lblCommFunc6.Text = ""
                lblCommName6.Text = ("STPT " & numRouteStpt6.Value)
                lblCommLat6.Text = ""
                lblCommLon6.Text = ""
            Else
                lblCommFunc6.Text = L.ActionString(FlightPlan(numRouteStpt6.Value - 1).Action)
                lblCommName6.Text = ("STPT " & numRouteStpt6.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt6.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt6.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat6.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon6.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat6.Text = FlightPlan(numRouteStpt6.Value - 1).Latitude
                    lblCommLon6.Text = FlightPlan(numRouteStpt6.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc6.Text = ""
            lblCommName6.Text = ""
            lblCommLat6.Text = ""
            lblCommLon6.Text = ""
        End If ' ****************************************

        '*********** STPT 7 *********************
        If numRouteStpt7.Value >= 1 Then
            If numRouteStpt7.Value > intNMax Then
                lblCommFunc7.Text = ""
                lblCommName7.Text = ("STPT " & numRouteStpt7.Value)
                lblCommLat7.Text = ""
                lblCommLon7.Text = ""
            Else
                lblCommFunc7.Text = L.ActionString(FlightPlan(numRouteStpt7.Value - 1).Action)
                lblCommName7.Text = ("STPT " & numRouteStpt7.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt7.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt7.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat7.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon7.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat7.Text = FlightPlan(numRouteStpt7.Value - 1).Latitude
                    lblCommLon7.Text = FlightPlan(numRouteStpt7.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc7.Text = ""
            lblCommName7.Text = ""
            lblCommLat7.Text = ""
            lblCommLon7.Text = ""
        End If ' ****************************************

        '*********** STPT 8 *********************
        If numRouteStpt8.Value >= 1 Then
            If numRouteStpt8.Value > intNMax Then
                lblCommFunc8.Text = ""
                lblCommName8.Text = ("STPT " & numRouteStpt8.Value)
                lblCommLat8.Text = ""
                lblCommLon8.Text = ""
            Else
                lblCommFunc8.Text = L.ActionString(FlightPlan(numRouteStpt8.Value - 1).Action)
                lblCommName8.Text = ("STPT " & numRouteStpt8.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt8.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt8.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat8.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon8.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat8.Text = FlightPlan(numRouteStpt8.Value - 1).Latitude
                    lblCommLon8.Text = FlightPlan(numRouteStpt8.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc8.Text = ""
            lblCommName8.Text = ""
            lblCommLat8.Text = ""
            lblCommLon8.Text = ""
        End If ' ****************************************

        '*********** STPT 9 *********************
        If numRouteStpt9.Value >= 1 Then
            ' Row 9 is the last block. Each selector is checked on its own, so two rows can show
            ' the same steerpoint when their selectors hold the same value.
            If numRouteStpt9.Value > intNMax Then
                lblCommFunc9.Text = ""
                lblCommName9.Text = ("STPT " & numRouteStpt9.Value)
                lblCommLat9.Text = ""
                lblCommLon9.Text = ""
            Else
                lblCommFunc9.Text = L.ActionString(FlightPlan(numRouteStpt9.Value - 1).Action)
                lblCommName9.Text = ("STPT " & numRouteStpt9.Value)
                ' Bullseye Swing mode
                Dim fltBrg As Single
                Dim fltDst As Single
                If blnSwing Then
                    P2.X = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt9.Value - 1)).GridX))
                    P2.Y = CInt(Fix(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(CInt(numRouteStpt9.Value - 1)).GridY))

                    ' get heading
                    fltBrg = Heading(FromP, P2)
                    lblCommLat9.Text = Format(fltBrg, "#0") & " º"
                    ' get distance from origin
                    fltDst = CSng(Math.Round(Distance(FromP, P2) / P.NM_TO_FT, 1))
                    lblCommLon9.Text = Format(fltDst, "#0.0") & " nm"

                Else  ' take the Lat Lon directly
                    lblCommLat9.Text = FlightPlan(numRouteStpt9.Value - 1).Latitude
                    lblCommLon9.Text = FlightPlan(numRouteStpt9.Value - 1).Longtitude
                End If
            End If
        Else
            lblCommFunc9.Text = ""
            lblCommName9.Text = ""
            lblCommLat9.Text = ""
            lblCommLon9.Text = ""
        End If ' ****************************************

    End Sub ' FillFltPlan

    ''' <summary>
    ''' Public, so it can be called from outside the card. It reads only the first CampaignTable
    ''' entry and does not test blnLoaded, so the campaign table must already be filled when it
    ''' runs.
    ''' </summary>
    Public Sub FillBullseye()
        ' Set Bullseye data
        Dim L As New clsCoordinates
        Dim strOut, BE_Lat, BE_Lon As String
        Dim fltY, fltX As Single
        fltX = fclsMain.CampaignTable(0).BullseyeX * P.KM_TO_FT
        fltY = fclsMain.CampaignTable(0).BullseyeY * P.KM_TO_FT
        ' The scaled bullseye values are passed to FeetToCoords as strings, Y first and then X.
        ' GetNorthDeg and GetEastDeg then take the two halves out of the single string it returns.
        strOut = L.FeetToCoords(CStr(fltY), CStr(fltX))
        BE_Lat = L.GetNorthDeg(strOut)
        BE_Lon = L.GetEastDeg(strOut)
        ' Bullseye Lat Lon
        lblCommBullLat.Text = BE_Lat
        lblCommBullLon.Text = BE_Lon
        ' txtBullseye shows the card's BullseyeName field; it is not derived from the coordinates
        ' computed above.
        txtBullseye.Text = BullseyeName
    End Sub ' Set Bullseye Data

    ''' <summary>
    ''' Only numTaxi1 sets TaxiTime, multiplied by L.CampaignMinutes. numTaxi2 is only copied into
    ''' its own label.
    ''' </summary>
    Private Sub FillTaxi()

        If fclsMain.blnLoaded = False Then Exit Sub

        TaxiTime = numTaxi1.Value * L.CampaignMinutes

        lblRwyTaxiTime1.Text = numTaxi1.Value
        lblRwyTaxiTime2.Text = numTaxi2.Value
        ' FillCommCard runs last, after TaxiTime and both taxi labels already hold the new values.
        FillCommCard()

    End Sub

#End Region

#Region "MouseClicks Lists updates"

    ''' <summary>
    ''' All nine selectors share one full refresh, so clicking any of them redraws every row.
    ''' Mono raises no Click for the spinners' arrows, so a changed value refreshes too; the designer's
    ''' first values come before the card (and fclsMain) is created, and refresh nothing.
    ''' </summary>
    Private Sub numRouteStpt1_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt1.Click, numRouteStpt1.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt2_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt2.Click, numRouteStpt2.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt3_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt3.Click, numRouteStpt3.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt4_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt4.Click, numRouteStpt4.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt5_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt5.Click, numRouteStpt5.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt6_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt6.Click, numRouteStpt6.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt7_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt7.Click, numRouteStpt7.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt8_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt8.Click, numRouteStpt8.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    Private Sub numRouteStpt9_Click(sender As System.Object, e As System.EventArgs) Handles numRouteStpt9.Click, numRouteStpt9.ValueChanged
        If Created Then FillFltPlan()
    End Sub

    ''' <summary>
    ''' Either taxi spinner reruns FillTaxi, which recomputes TaxiTime from numTaxi1 even when only
    ''' numTaxi2 changed.
    ''' </summary>
    Private Sub numTaxi1_Click(sender As System.Object, e As System.EventArgs) Handles numTaxi1.Click, numTaxi1.ValueChanged
        If Created Then FillTaxi()
    End Sub

    Private Sub numTaxi2_Click(sender As System.Object, e As System.EventArgs) Handles numTaxi2.Click, numTaxi2.ValueChanged
        If Created Then FillTaxi()
    End Sub

#End Region

#Region "MouseHover labels hide"

    ''' <summary>
    ''' Hovering over any latitude or function label calls HideRouteStpts and HideTaxi. The name and
    ''' longitude labels have no hover handler, so moving the mouse across them does not trigger
    ''' these calls.
    ''' </summary>
    Private Sub lblCommLat1_MouseHover(sender As System.Object, e As System.EventArgs) Handles lblCommLat9.MouseHover, lblCommLat8.MouseHover, lblCommLat7.MouseHover, lblCommLat6.MouseHover, lblCommLat5.MouseHover, lblCommLat4.MouseHover, lblCommLat3.MouseHover, lblCommLat2.MouseHover, lblCommLat1.MouseHover
        HideRouteStpts()
        HideTaxi()
    End Sub

    Private Sub lblCommFunc1_MouseHover(sender As System.Object, e As System.EventArgs) Handles lblCommFunc9.MouseHover, lblCommFunc8.MouseHover, lblCommFunc7.MouseHover, lblCommFunc6.MouseHover, lblCommFunc5.MouseHover, lblCommFunc4.MouseHover, lblCommFunc3.MouseHover, lblCommFunc2.MouseHover, lblCommFunc1.MouseHover
        HideRouteStpts()
        HideTaxi()
    End Sub

#End Region

#Region "MouseClicks labels to show and edit"

    ''' <summary>
    ''' Clicking a row's STPT name first calls HideRouteStpts and HideTaxi, then shows this row's
    ''' selector when a mission is loaded. A selector made visible this way stays visible until one
    ''' of those calls runs again.
    ''' </summary>
    Private Sub lblCommName1_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName1.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt1.Visible = True
        ' Row 1 also opens when fclsMain.cntDTC.blnMissionDtcLoaded is set; rows 2 to 9 test only
        ' blnMissionLoaded.
        If fclsMain.cntDTC.blnMissionDtcLoaded Then numRouteStpt1.Visible = True
    End Sub

    Private Sub lblCommName2_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName2.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt2.Visible = True
    End Sub

    Private Sub lblCommName3_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName3.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt3.Visible = True
    End Sub

    Private Sub lblCommName4_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName4.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt4.Visible = True
    End Sub

    Private Sub lblCommName5_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName5.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt5.Visible = True
    End Sub

    Private Sub lblCommName6_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName6.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt6.Visible = True
    End Sub

    Private Sub lblCommName7_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName7.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt7.Visible = True
    End Sub

    Private Sub lblCommName8_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName8.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt8.Visible = True
    End Sub

    Private Sub lblCommName9_Click(sender As System.Object, e As System.EventArgs) Handles lblCommName9.Click
        HideRouteStpts()
        HideTaxi()
        If fclsMain.blnMissionLoaded Then numRouteStpt9.Visible = True
    End Sub

    ''' <summary>
    ''' The taxi-time spinner is shown with no mission or load check, unlike the route selectors.
    ''' </summary>
    Private Sub lblRwyTaxiTime1_Click(sender As System.Object, e As System.EventArgs) Handles lblRwyTaxiTime1.Click
        HideRouteStpts()
        HideTaxi()
        numTaxi1.Visible = True
    End Sub

    Private Sub lblRwyTaxiTime2_Click(sender As System.Object, e As System.EventArgs) Handles lblRwyTaxiTime2.Click
        HideRouteStpts()
        HideTaxi()
        numTaxi2.Visible = True
    End Sub

    ''' <summary>
    ''' Clicking either column heading calls SetSwing. FillFltPlan reads blnSwing to choose between
    ''' bearing/range and latitude/longitude for every row.
    ''' </summary>
    Private Sub lblLat_Click(sender As System.Object, e As System.EventArgs) Handles lblLat.Click
        SetSwing()
    End Sub

    Private Sub lblLon_Click(sender As System.Object, e As System.EventArgs) Handles lblLon.Click
        SetSwing()
    End Sub

    Private Sub txtRwyTaxiTime1_Click(sender As System.Object, e As System.EventArgs)
        HideTaxi()
        numTaxi1.Visible = True
    End Sub

    Private Sub txtRwyTaxiTime2_Click(sender As System.Object, e As System.EventArgs)
        HideTaxi()
        numTaxi2.Visible = True
    End Sub

    ''' <summary>
    ''' Hovering over txtRwy1 or txtRwy2 calls HideTaxi and HideRouteStpts, just as the label hovers
    ''' do.
    ''' </summary>
    Private Sub txtRwy1_MouseHover(sender As System.Object, e As System.EventArgs) Handles txtRwy1.MouseHover
        HideTaxi()
        HideRouteStpts()
    End Sub

    Private Sub txtRwy2_MouseHover(sender As System.Object, e As System.EventArgs) Handles txtRwy2.MouseHover
        HideTaxi()
        HideRouteStpts()
    End Sub

#End Region

#Region "Pictures that load"

    ''' <summary>
    ''' Opens a file dialog in the PlanPic folder under fclsMain.DataCardPath and preselects
    ''' ReformPlan.jpg when that file exists. Only an OK result reaches LoadReformPlan, so Cancel
    ''' loads nothing.
    ''' </summary>
    Private Sub picReformPlan_Click(sender As System.Object, e As System.EventArgs) Handles picReformPlan.Click
        ' Select a picture to load for briefing
        Dim oFile As New OpenFileDialog
        ' The folder path is built by plain string joining, so DataCardPath has to end with a path
        ' separator for PlanPic to be a subfolder of it.
        Dim strPath As String = fclsMain.DataCardPath & "PlanPic\"
        Dim strFileName As String = strPath & "ReformPlan" & ".jpg"
        oFile.InitialDirectory = strPath
        If IO.File.Exists(strFileName) Then oFile.FileName = strFileName

        If oFile.ShowDialog = DialogResult.OK Then
            LoadReformPlan(oFile.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the reform picture, with HoldingPlan.jpg as the preselected name.
    ''' </summary>
    Private Sub picHoldingPlan_Click(sender As System.Object, e As System.EventArgs) Handles picHoldingPlan.Click
        ' Select a picture to load for briefing
        Dim oFile As New OpenFileDialog
        Dim strPath As String = fclsMain.DataCardPath & "PlanPic\"
        Dim strFileName As String = strPath & "HoldingPlan" & ".jpg"
        oFile.InitialDirectory = strPath
        If IO.File.Exists(strFileName) Then oFile.FileName = strFileName

        If oFile.ShowDialog = DialogResult.OK Then
            LoadHoldingPlan(oFile.FileName)
        End If
    End Sub

    Private Sub picIngressPlan_Click(sender As System.Object, e As System.EventArgs) Handles picIngressPlan.Click
        ' Select a picture to load for briefing
        Dim oFile As New OpenFileDialog
        Dim strPath As String = fclsMain.DataCardPath & "PlanPic\"
        Dim strFileName As String = strPath & "IngressPlan" & ".jpg"
        oFile.InitialDirectory = strPath
        ' Unlike the other two pickers, this one sets the default name even when IngressPlan.jpg
        ' does not exist, so the dialog always opens with that name filled in.
        oFile.FileName = strFileName

        If oFile.ShowDialog = DialogResult.OK Then
            LoadIngressPlan(oFile.FileName)
        End If
    End Sub

#End Region

End Class
