' Weather, fuel and loadout inputs for the performance control: each routine reads a text box,
' clamps or defaults the value, writes the corrected value back to the box, and stores it in
' fclsMain.cntDataCard.strWeather or in form fields. WindDir and WindSpd share the runway heading
' and strWeather slots 1 and 2, and both recompute headwind and crosswind. SetFuel, WindDir,
' WindSpd and Temp do nothing until blnLoaded is True. The two QNH routines convert the entered
' pressure and fill the other unit's box.
Partial Public Class cntPerformance
    Inherits System.Windows.Forms.UserControl

    Public Sub FillLoadoutDrag()
        lblLoadout_val.Text = intLoadout
        lblDrag_Val.Text = intDrag
    End Sub
    Public Sub SetFuel()
        If blnLoaded = False Then
            Exit Sub
        End If
        ' Example: 8000 internal plus 4000 external gives 12000 block. If 2000 was burnt, that
        ' drops to 10000, and a taxi allowance of 500 leaves a total of 9500.
        intBlockFuel = intIntFuel + intExtFuel
        If fclsMain.FlightNR > 0 Then
            ' We are in a flight
            Dim intNR As Integer = fclsMain.GetFlightVehId(fclsMain.SelFlightNr)
            ' The deduction applies only when this aircraft is the vehicle of the selected flight;
            ' other aircraft keep full block fuel.
            If intAC = intNR Then
                ' The plane was the leader, hence it was Bingo when we got here, and used during the leg if there are more legs
                ' So we need to subtract fuel used from BlockFuel
                intBlockFuel = intBlockFuel - fclsMain.FlightTable(fclsMain.SelFlightNr).fuel_burnt
            End If
        End If
        intTotalFuel = intBlockFuel - numTaxiFuel.Value
        lblBlockFuel_Val.Text = intBlockFuel
        lblFuel_val.Text = intTotalFuel
        fclsMain.cntDataCard.FillFuel()
    End Sub
    Public Sub WindDir()
        If blnLoaded = False Then
            Exit Sub
        End If
        fclsMain.cntDataCard.strWeather(1) = txtWindDir.Text
        Dim strWindDir As String

        Dim intDiff As Integer
        Dim intWindDir As Integer
        Dim intWindSpeed As Integer
        Dim dblWindDir As Double

        strWindDir = fclsMain.cntDataCard.strWeather(1)
        ' An empty box is treated as 0 so that the IsNumeric test passes.
        If strWindDir = "" Then
            strWindDir = 0
        End If
        If IsNumeric(strWindDir) Then
            intWindDir = strWindDir
        Else
            intWindDir = 0
            strWindDir = intWindDir
            txtWindDir.Text = intWindDir
        End If

        If intWindDir < 0 Then
            intWindDir = 0
            strWindDir = intWindDir
            txtWindDir.Text = intWindDir
        End If
        If intWindDir > 359 Then
            intWindDir = 359
            strWindDir = intWindDir
            txtWindDir.Text = intWindDir
        End If
        fclsMain.cntDataCard.strWeather(1) = strWindDir

        ' Worked case: runway 090, wind 120 at 20 gives a difference of 30. HWC is cos(30°)×20 ≈
        ' 17.3 and CWC is sin(30°)×20 = 10. A difference above 90 makes HWC negative, which is a
        ' tailwind.
        intDiff = Math.Abs(intRwyHed - fclsMain.cntDataCard.strWeather(1))

        dblWindDir = C.DTR * intDiff
        If IsNumeric(fclsMain.cntDataCard.strWeather(2)) Then
            intWindSpeed = fclsMain.cntDataCard.strWeather(2)
        Else
            intWindSpeed = 0
        End If
        intHWC = Math.Cos(dblWindDir) * intWindSpeed
        intCWC = Math.Sin(dblWindDir) * intWindSpeed
        lblHWC.Text = "HWC: " & intHWC
        ' The sine goes negative for differences above 180, so only the crosswind's size is shown.
        lblCWC.Text = "CWC: " & Math.Abs(intCWC)
    End Sub
    Public Sub WindSpd()
        If blnLoaded = False Then
            Exit Sub
        End If
        fclsMain.cntDataCard.strWeather(2) = txtWindSpd.Text
        Dim strWindSpd As String

        Dim intDiff As Integer
        Dim intWindSpeed As Integer
        Dim dblWindDir As Double

        strWindSpd = fclsMain.cntDataCard.strWeather(2)
        If strWindSpd = "" Then
            strWindSpd = 0
        End If
        If IsNumeric(strWindSpd) Then
            intWindSpeed = strWindSpd
        Else
            intWindSpeed = 0
            txtWindSpd.Text = 0
        End If
        If intWindSpeed < 0 Then
            intWindSpeed = 0
            txtWindSpd.Text = 0
        End If
        If intWindSpeed > 200 Then
            intWindSpeed = 200
            txtWindSpd.Text = 200
        End If
        ' The clamped speed is stored before the wind components are computed again; the direction
        ' comes from slot 1 as WindDir last stored it.
        fclsMain.cntDataCard.strWeather(2) = intWindSpeed

        intDiff = Math.Abs(intRwyHed - fclsMain.cntDataCard.strWeather(1))

        dblWindDir = C.DTR * intDiff
        If IsNumeric(fclsMain.cntDataCard.strWeather(2)) Then
            intWindSpeed = fclsMain.cntDataCard.strWeather(2)
        Else
            intWindSpeed = 0
        End If
        intHWC = Math.Cos(dblWindDir) * intWindSpeed
        intCWC = Math.Sin(dblWindDir) * intWindSpeed
        lblHWC.Text = "HWC: " & intHWC
        lblCWC.Text = "CWC: " & Math.Abs(intCWC)
    End Sub
    Public Sub Temp()
        If blnLoaded = False Then
            Exit Sub
        End If

        If IsNumeric(txtTemp.Text) = True Then
            dblTempC = txtTemp.Text
            dblTempF = Meteo.CtoF(dblTempC)
            lblTempF.Text = "F: " & Math.Round(dblTempF, 0)
        Else
            ' On non-numeric input dblTempC keeps its previous value, and that value is what gets
            ' stored below.
            txtTemp.Text = "20"
        End If
        fclsMain.cntDataCard.strWeather(3) = dblTempC
    End Sub
    Public Sub QnhHpa()
        If IsNumeric(txtQNH_Hpa.Text) Then
            dblQNH_Hpa = txtQNH_Hpa.Text
        Else
            dblQNH_Hpa = 1013
            txtQNH_Hpa.Text = dblQNH_Hpa
        End If
        ' The pressure is held within 914–1050 hPa, and invalid text falls back to the standard
        ' 1013.
        If dblQNH_Hpa < 914 Then
            dblQNH_Hpa = 914
            txtQNH_Hpa.Text = dblQNH_Hpa
        End If
        If dblQNH_Hpa > 1050 Then
            dblQNH_Hpa = 1050
            txtQNH_Hpa.Text = dblQNH_Hpa
        End If
        dblQNH_In = Meteo.Inch(dblQNH_Hpa)
        ' The "#.#0" format gives the inch value two decimals, for example 29.92.
        txtQNH_In.Text = Format(dblQNH_In, "#.#0")
    End Sub
    Private Sub QnhInch()
        If IsNumeric(txtQNH_In.Text) = True Then
            dblQNH_In = txtQNH_In.Text
        Else
            dblQNH_In = 29.92
            txtQNH_In.Text = dblQNH_In
        End If
        ' The inch value is held between 27 and 31, and its standard default is 29.92.
        If dblQNH_In < 27 Then
            dblQNH_In = 27
            txtQNH_In.Text = dblQNH_In
        End If
        If dblQNH_In > 31 Then
            dblQNH_In = 31
            txtQNH_In.Text = dblQNH_In
        End If
        dblQNH_Hpa = Meteo.Hpa(dblQNH_In)
        txtQNH_Hpa.Text = Format(dblQNH_Hpa, "#.0")
    End Sub
    Function NoWhiteSpace(ByVal strText As String) As String
        ' Only the space character is removed; tabs and line breaks stay in the text.
        Return System.Text.RegularExpressions.Regex.Replace(strText, " ", String.Empty, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Function

End Class
