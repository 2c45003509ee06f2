Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ' The flight whose steerpoints the route selectors were last set to (-1: none yet).
    Private intRouteFlight As Integer = -1

    Public Sub HideTaxi()
        numTaxi1.Visible = False
        numTaxi2.Visible = False
    End Sub

    ''' <summary>
    ''' Gives the nine route rows of the coordination card the selected flight's first steerpoints,
    ''' row n steerpoint n; rows past the flight's last steerpoint get 0, which FillFltPlan leaves
    ''' empty. This happens once per selected flight, so a route chosen on the card or read back by
    ''' LoadCommCard stays when the card is filled again for the same flight.
    ''' </summary>
    Private Sub SetRouteStpts()
        Dim intNMax As Integer = 0
        Dim arrRoute() As NumericUpDown = {numRouteStpt1, numRouteStpt2, numRouteStpt3, numRouteStpt4, numRouteStpt5, numRouteStpt6, numRouteStpt7, numRouteStpt8, numRouteStpt9}

        If fclsMain.blnLoaded = False Then Exit Sub
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If fclsMain.SelFlightNr = -1 Then Exit Sub
        If fclsMain.SelFlightNr = intRouteFlight Then Exit Sub

        ' As in FillFltPlan, a flight that cannot be read counts as one without waypoints.
        Try
            intNMax = fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints
        Catch ex As Exception
            Exit Sub
        End Try
        intRouteFlight = fclsMain.SelFlightNr

        For i As Integer = 0 To arrRoute.Length - 1
            If i + 1 <= intNMax Then
                arrRoute(i).Value = i + 1
            Else
                arrRoute(i).Value = 0
            End If
        Next
    End Sub

End Class
