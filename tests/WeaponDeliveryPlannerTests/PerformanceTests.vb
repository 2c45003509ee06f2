Imports Xunit
Imports WeaponDeliveryPlanner

''' <summary>
''' The engine classes as cntPerformance.DoCalculations calls them: a climb index read off the
''' chart at a breakpoint and between breakpoints (both ways through Interpolate), the 0 of an
''' input off the chart, and the engine the aircraft type picks.
''' </summary>
Public Class PerformanceTests

    ' Per engine: the chart rows of the MilClimbIndex table at 15000 and 20000 ft, at 30000 and
    ' 32000 lb. At 20000 ft / 30000 lb the 20000 ft entry is read; 17500 ft / 31000 lb lies half
    ' way in both directions, so the expected figure is the mean of the four entries.
    <Theory>
    <InlineData(100, 1.3, 1.0, 1.3, 1.08, 1.41)>
    <InlineData(129, 1.3, 1.0, 1.3, 1.08, 1.41)>
    <InlineData(200, 2.45, 1.77, 2.45, 1.95, 2.63)>
    <InlineData(220, 1.98, 1.45, 1.98, 1.58, 2.12)>
    <InlineData(229, 1.28, 0.93, 1.28, 1.0, 1.35)>
    Public Sub MilClimbIndex_ReadsTheChart(ByVal engine As Integer, ByVal at20000 As Double,
                                           ByVal a15k30 As Double, ByVal a20k30 As Double,
                                           ByVal a15k32 As Double, ByVal a20k32 As Double)
        Dim obj As Object = NewEngine(engine)
        Assert.Equal(at20000, CDbl(obj.MilClimbIndex(30000, 20000)), 6)
        Assert.Equal((a15k30 + a20k30 + a15k32 + a20k32) / 4, CDbl(obj.MilClimbIndex(31000, 17500)), 6)
    End Sub

    <Fact>
    Public Sub OffTheChart_GivesZero()
        ' The take-off factor chart ends at 10000 ft; the refusal speed built on it stays 0.
        Dim obj As New clsPW200
        Dim factor As Double = obj.TakeoffFactor(12000, 15, 1)
        Assert.Equal(0.0, factor)
        Assert.Equal(0.0, obj.RefusalSpeed(False, factor, 30000, 7850, 10))
    End Sub

    <Fact>
    Public Sub AircraftType_PicksItsEngine()
        Dim A As New clsAircraftData
        Assert.Equal(100, A.Engine("F-16C-40"))
        Assert.Equal(229, A.Engine("F-16C-52"))
    End Sub

    ' The page as fclsMain shows it: the Mil climb to the cruise altitude (25000 ft) is read with the ISA deviation of
    ' the field (elevation 0, 35 C: ISA +20), not the standard day.
    <Fact>
    Public Sub Climb_IsCorrectedForTheFieldIsaDeviation()
        Dim page As cntPerformance = ShownWithSetup("[Performance]" & vbCrLf & "Temp=15")
        Using frm As Windows.Forms.Form = page.FindForm()
            GetType(cntPerformance).GetField("CurrentEngine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(page, 229)
            page.intEmpty = 20000 : page.intTotalFuel = 6000
            page.Controls.Find("txtTemp", True)(0).Text = "35"
            Dim obj As New clsPW229
            Dim gross As Integer = 26000
            Dim dist As Double = obj.MilClimbDistance(obj.MilClimbIndex(gross, 25000), 0, 20) - obj.MilClimbDistance(obj.MilClimbIndex(gross, 0), 0, 20)
            Assert.NotEqual(obj.MilClimbDistance(obj.MilClimbIndex(gross, 25000), 0, 0), dist)
            Assert.Equal(Format(dist, "#0.0"), page.Controls.Find("lblDistMil_val", True)(0).Text)
        End Using
    End Sub

    ' The pressure altitude cntPerformance hands to TakeoffFactor: an altimeter setting below standard raises it, about
    ' 1000 ft per inHg (29.42 inHg at a 1000 ft field is 1500 ft).
    <Fact>
    Public Sub PressureAltitude_FollowsTheAltimeterSetting()
        Dim Meteo As New clsMeteo
        Assert.Equal(1500, Meteo(1000, 29.42))
        Assert.Equal(500, Meteo(1000, 30.42))
    End Sub

    Private Function NewEngine(ByVal engine As Integer) As Object
        Select Case engine
            Case 100 : Return New clsGE100
            Case 129 : Return New clsGE129
            Case 200 : Return New clsPW200
            Case 220 : Return New clsPW220
            Case Else : Return New clsPW229
        End Select
    End Function

    ' A clean F-16A (F100-PW-200, drag 0) half way between two climb index rows (1.0 and 1.5) climbs in the mean
    ' time of the two chart entries, Mil (0.84, 1.26) and AB (0.6, 0.95).
    <Fact>
    Public Sub ClimbTime_HalfWayBetweenRows_PW200()
        Dim obj As New clsPW200
        Assert.Equal((0.84 + 1.26) / 2, obj.MilClimbTime(1.25, 0, 0), 6)
        Assert.Equal((0.6 + 0.95) / 2, obj.ABClimbTime(1.25, 0, 0), 6)
    End Sub

    ' At drag 300 the Mil climb time chart has topped out by climb index 5: a higher index holds that top, never a
    ' shorter climb.
    <Fact>
    Public Sub ClimbTime_HoldsItsTop_PW200()
        Dim obj As New clsPW200
        Assert.Equal(obj.MilClimbTime(5, 300, 0), obj.MilClimbTime(6, 300, 0))
    End Sub

    ' The page loaded with a Setup.ini whose taxi fuel was saved at 500: the taxi fuel box keeps it.
    <Fact>
    Public Sub SavedTaxiFuel_IsKeptAtLoad()
        Dim page As cntPerformance = ShownWithSetup("[Performance]" & vbCrLf & "TaxiFuel=500")
        Assert.Equal(500D, CType(page.Controls.Find("numTaxiFuel", True)(0), Windows.Forms.NumericUpDown).Value)
        page.FindForm().Dispose()
    End Sub

    ' The turn panel at 15000 ft (ISA -15): a picked temperature of -5 is ISA +10, 1200 ft of density altitude.
    <Fact>
    Public Sub Turn_PickedTemperature_GivesItsIsaDeviation()
        Dim page As cntPerformance = ShownWithSetup("[Performance]" & vbCrLf & "Temp=15")
        page.ProgramflowTurn()
        Assert.Equal("-15", page.Controls.Find("lblTempStandard", True)(0).Text)
        CType(page.Controls.Find("cboActualTemp", True)(0), Windows.Forms.ComboBox).SelectedItem = "-5"
        Assert.Equal("10", page.Controls.Find("lblISAdevVal", True)(0).Text)
        Assert.Equal("16200", page.Controls.Find("lblDensityAlt", True)(0).Text)
        page.FindForm().Dispose()
    End Sub

    Private Function ShownWithSetup(ByVal setup As String) As cntPerformance
        Dim setupFile As String = IO.Path.Combine(DtcTests.MainForm().ProgramPath, "Setup.ini")
        IO.File.WriteAllText(setupFile, "[Main]" & vbCrLf & "Version=False" & vbCrLf & setup)
        Dim page As New cntPerformance
        Dim frm As New Windows.Forms.Form
        frm.Controls.Add(page)
        Try
            frm.Show()
            Windows.Forms.Application.DoEvents()
        Finally
            IO.File.Delete(setupFile)
        End Try
        Return page
    End Function

End Class
