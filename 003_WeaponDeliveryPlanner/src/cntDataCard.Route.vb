Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    Public Sub HideTaxi()
        numTaxi1.Visible = False
        numTaxi2.Visible = False
    End Sub

    ''' <summary>
    ''' Lets the nine route selectors reach only the selected flight's steerpoints (1 up to its
    ''' number of waypoints, at most 24). The chosen values stay, so a card just loaded keeps its
    ''' route; a value above a shorter flight's last steerpoint drops to that steerpoint.
    ''' </summary>
    Private Sub SetRouteStpts()
        Dim intNMax As Integer = 24

        If fclsMain.blnLoaded And fclsMain.blnMissionLoaded And fclsMain.SelFlightNr <> -1 Then
            Try
                If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints > 0 Then
                    intNMax = Math.Min(24, CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints))
                End If
            Catch ex As Exception
                intNMax = 24
            End Try
        End If

        numRouteStpt1.Maximum = intNMax
        numRouteStpt2.Maximum = intNMax
        numRouteStpt3.Maximum = intNMax
        numRouteStpt4.Maximum = intNMax
        numRouteStpt5.Maximum = intNMax
        numRouteStpt6.Maximum = intNMax
        numRouteStpt7.Maximum = intNMax
        numRouteStpt8.Maximum = intNMax
        numRouteStpt9.Maximum = intNMax
    End Sub

End Class
