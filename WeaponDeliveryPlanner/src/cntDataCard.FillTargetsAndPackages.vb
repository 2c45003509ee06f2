' Fills the fields of the data card control from the campaign tables held by fclsMain. It shows
' primary and secondary target names, coordinates and elevation, and the aimpoint building name.
' It also lists every flight in the selected flight's package, copies ordnance, weight and fuel
' values from the performance control, and shows the six EWS strings. FillPackages reads
' fclsMain.SelFlightNr, writes SelPackageNr, SelPackageName, SelFltInPack and the Packages
' entries, and depends on that flight index being valid. FillOrdnance recalculates the performance
' control before reading its labels.
Imports DorveTo.F4Structs

Imports System.Math

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Finds objective objNr and its class data type, then picks feature FirstFeature +
    ''' TargetBuilding of that type as the aimpoint. It writes the objective name, the aimpoint's
    ''' lat/long with terrain height, and the aimpoint's feature name into the primary boxes.
    ''' </summary>
    Public Sub FillPriTarget(ByVal LinkedToStpt As Boolean, ByVal objNr As Integer, ByVal TargetBuilding As Integer)
        Dim strRLxLo As String
        Dim strLatNr As String
        Dim strLongNr As String
        Dim intAGL As Integer
        Dim intDMPINr As Integer
        Dim intDMPITypeNr As Integer
        Dim u As DorveTo.F4Structs.VU_ID
        Dim objName As String
        Dim strFormatedName As String
        Dim objClass As Integer
        Dim sngTgt_E As Single                  ' = Easting in feet
        Dim sngTgt_N As Single                  ' = Northing in feet
        Dim sngLast_E As Single
        Dim sngLast_N As Single
        Dim t, index As Integer

        u = fclsMain.ObjectiveTable(objNr).id
        objName = fclsMain.GetObjTName(fclsMain.ObjectiveTable(objNr).id)
        txtTGT_Pri.Text = objName

        t = -1
        index = -1

        ' The class lookup runs only for an id with num_ above -1. If the objective has no class,
        ' the Sub exits with only the name box updated.
        If u.num_ > -1 Then
            objClass = fclsMain.GetObjCt(u)
            If objClass <= -1 Then Exit Sub
            index = fclsMain.GetObjNr(u)
            t = fclsMain.classTableEntries(objClass).dataType
        End If

        Dim f As Integer

        f = fclsMain.ObjectDataEntries(t).FirstFeature + TargetBuilding

        ' Objective x/y are in km, and 0.5 km is added before converting to feet. For example, y =
        ' 10 gives 10.5 * KM_TO_FT. The feature's own Offset, already in feet, is then added to
        ' reach the building.
        sngLast_N = (fclsMain.ObjectiveTable(index).y + 0.5F) * P.KM_TO_FT
        sngLast_E = (fclsMain.ObjectiveTable(index).x + 0.5F) * P.KM_TO_FT

        sngTgt_N = CSng((sngLast_N + fclsMain.FeatureEntryDataTable(f).Offset.y))
        sngTgt_E = CSng((sngLast_E + fclsMain.FeatureEntryDataTable(f).Offset.x))

        ' Terrain height at the aimpoint is shown as whole feet after an apostrophe in the
        ' lat/long text.
        intAGL = CInt(fclsMain.GetTerrainHeight(sngTgt_N, sngTgt_E))

        ' Converts the feet position to one coordinate string, then splits it into its north and
        ' east degree parts.
        strRLxLo = objC.FeetToCoords(sngTgt_N, sngTgt_E)

        strLatNr = objC.GetNorthDeg(strRLxLo)
        strLongNr = objC.GetEastDeg(strRLxLo)

        txtLatLong_Pri.Text = "N" & strLatNr & " / E" & strLongNr & " - " & intAGL & "'"

        ' The feature entry's Index points into classTableEntries. That class's dataType selects
        ' the FeatureDataEntries record whose name is shown.
        intDMPINr = fclsMain.FeatureEntryDataTable(f).Index
        intDMPITypeNr = fclsMain.classTableEntries(intDMPINr).dataType

        strFormatedName = L.FixName(fclsMain.FeatureDataEntries(intDMPITypeNr).Name)
        txtDMPI_Pri.Text = strFormatedName

    End Sub

    ''' <summary>
    ''' Same steps as FillPriTarget but writes the secondary boxes. The variables ending in W hold
    ''' the x-based easting, computed exactly as sngTgt_E is for the primary target.
    ''' </summary>
    Public Sub FillSecTarget(ByVal LinkedToStpt As Boolean, ByVal objNr As Integer, ByVal TargetBuilding As Integer)
        Dim strRLxLo As String
        Dim strLatNr As String
        Dim strLongNr As String
        Dim intAGL As Integer
        Dim intDMPINr As Integer
        Dim intDMPITypeNr As Integer
        Dim u As DorveTo.F4Structs.VU_ID
        Dim objName As String
        Dim strFormatedName As String
        Dim objClass As Integer
        Dim sngTgt_W As Single
        Dim sngTgt_N As Single                  ' = North in feet
        Dim sngLast_W As Single
        Dim sngLast_N As Single
        Dim t, index As Integer

        u = fclsMain.ObjectiveTable(objNr).id
        objName = fclsMain.GetObjTName(fclsMain.ObjectiveTable(objNr).id)
        txtTGT_Sec.Text = objName

        t = -1
        index = -1

        If u.num_ > -1 Then
            objClass = fclsMain.GetObjCt(u)
            If objClass <= -1 Then Exit Sub
            index = fclsMain.GetObjNr(u)
            t = fclsMain.classTableEntries(objClass).dataType
        End If

        Dim f As Integer

        f = fclsMain.ObjectDataEntries(t).FirstFeature + TargetBuilding

        sngLast_N = (fclsMain.ObjectiveTable(index).y + 0.5F) * P.KM_TO_FT
        sngLast_W = (fclsMain.ObjectiveTable(index).x + 0.5F) * P.KM_TO_FT

        sngTgt_N = CSng((sngLast_N + fclsMain.FeatureEntryDataTable(f).Offset.y))
        sngTgt_W = CSng((sngLast_W + fclsMain.FeatureEntryDataTable(f).Offset.x))

        intAGL = CInt(fclsMain.GetTerrainHeight(sngTgt_N, sngTgt_W))

        strRLxLo = objC.FeetToCoords(sngTgt_N, sngTgt_W)

        strLatNr = objC.GetNorthDeg(strRLxLo)
        strLongNr = objC.GetEastDeg(strRLxLo)

        txtLatLong_Sec.Text = "N" & strLatNr & " / E" & strLongNr & " - " & intAGL & "'"

        intDMPINr = fclsMain.FeatureEntryDataTable(f).Index
        intDMPITypeNr = fclsMain.classTableEntries(intDMPINr).dataType

        strFormatedName = L.FixName(fclsMain.FeatureDataEntries(intDMPITypeNr).Name)
        txtDMPI_Sec.Text = strFormatedName

    End Sub

    ''' <summary>
    ''' Collects every flight sharing the selected flight's package, orders them by id number, and
    ''' fills one Packages entry per flight. It also records the selected flight's 1-based position
    ''' in SelFltInPack.
    ''' </summary>
    Private Sub FillPackages()
        Dim i As Integer
        Dim z As Integer
        Dim y As Integer
        Dim x As Integer
        Dim TmpFlightNr As Integer
        Dim PackID As Integer
        Dim FlightIndex() As Integer
        Dim FlightID() As DorveTo.F4Structs.VU_ID
        Dim FlightIdSorted() As DorveTo.F4Structs.VU_ID
        Dim SelFlightInPackage As Integer

        fclsMain.SelPackageNr = fclsMain.GetPackageNr(fclsMain.FlightTable(fclsMain.SelFlightNr).Package)
        fclsMain.SelPackageName = CInt(fclsMain.PackageTable(fclsMain.SelPackageNr).campID)

        ' Each array starts with one slot, so the first match fills slot 0 without resizing. Each
        ' later match grows FlightID by one. The selected flight always matches its own package,
        ' so at least one flight is found.
        ReDim FlightIndex(0)
        ReDim FlightID(0)
        ReDim FlightIdSorted(0)
        SelFlightInPackage = 0

        rbnCallsign1.Enabled = True
        rbnCallsign2.Enabled = True
        rbnCallsign3.Enabled = True
        rbnCallsign4.Enabled = True
        rbnCallsign5.Enabled = True

        For y = 0 To fclsMain.FlightTable.Length - 1
            ' A package match needs both num_ and creator_ of the package id to agree.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).package.num_ = fclsMain.FlightTable(y).package.num_ Then
                If fclsMain.FlightTable(fclsMain.SelFlightNr).package.creator_ = fclsMain.FlightTable(y).package.creator_ Then
                    If SelFlightInPackage = 0 Then
                        FlightID(SelFlightInPackage) = fclsMain.FlightTable(y).id
                        SelFlightInPackage = SelFlightInPackage + 1
                    Else
                        ReDim Preserve FlightID(FlightID.Length)
                        FlightID(SelFlightInPackage) = fclsMain.FlightTable(y).id
                        SelFlightInPackage = SelFlightInPackage + 1
                    End If
                End If
            End If
        Next

        ' FlightIndex holds only the num_ part of each id, so Array.Sort can order plain integers
        ' ascending.
        ReDim Preserve FlightIndex(FlightID.Length - 1)
        For x = 0 To FlightID.Length - 1
            FlightIndex(x) = CInt(FlightID(x).num_)
        Next x

        Try
            Array.Sort(FlightIndex)
        Catch ex As Exception
            MessageBox.Show("Package not sorted")
        End Try

        ReDim Preserve FlightIdSorted(FlightID.Length - 1)
        ' Rebuilds the full ids in sorted order by matching each sorted number back to FlightID.
        ' For example, nums 7, 3, 5 sort to 3, 5, 7, and FlightIdSorted receives those flights in
        ' that order.
        For x = 0 To FlightIndex.Length - 1
            For y = 0 To FlightID.Length - 1
                If FlightIndex(x) = FlightID(y).num_ Then
                    FlightIdSorted(x).num_ = FlightID(y).num_
                    FlightIdSorted(x).creator_ = FlightID(y).creator_
                End If
            Next
        Next

        ' SelFltInPack is 1-based. In the example above, a selected flight with num 5 sits at z =
        ' 1, giving 2.
        For z = 0 To FlightIdSorted.Length - 1
            If FlightIdSorted(z).num_ = fclsMain.FlightTable(fclsMain.SelFlightNr).id.num_ Then
                If FlightIdSorted(z).creator_ = fclsMain.FlightTable(fclsMain.SelFlightNr).id.creator_ Then
                    SelFltInPack = z + 1
                    Exit For
                End If
            End If
        Next

        i = 0

        ' Packages(i) is filled in sorted order, so index i lines up with the flight's position in
        ' FlightIdSorted.
        For PackID = 0 To SelFlightInPackage - 1

            TmpFlightNr = fclsMain.GetFlightNr(FlightIdSorted(PackID))


            Packages(i).FltNr = fclsMain.GetFlightNr(fclsMain.FlightTable(TmpFlightNr).id)
            Packages(i).Flt_Id_Num = fclsMain.FlightTable(TmpFlightNr).id.num_
            Packages(i).Flt_Id_Creator = fclsMain.FlightTable(TmpFlightNr).id.creator_
            ' The callsign shown is the callsign table name, a space, then the flight's callsign
            ' number.
            Packages(i).Callsign = fclsMain.CallsignTable(CInt(fclsMain.FlightTable(TmpFlightNr).callsign_id)).Name & " " & CStr(fclsMain.FlightTable(TmpFlightNr).callsign_num)


            Packages(i).Task = fclsMain.GetMissionName(fclsMain.FlightTable(TmpFlightNr).mission)
            Packages(i).AC_Type = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(TmpFlightNr).id))
            Packages(i).AC_Nr = fclsMain.GetNrOfAc(Packages(i).FltNr)

            If IsF16(fclsMain.GetFlightVehId(Packages(i).FltNr)) Then
                Packages(i).F16 = True
            Else
                Packages(i).F16 = False
            End If

            Packages(i).TakeOffTime = fclsMain.FlightTable(TmpFlightNr).waypoints(0).Depart

            ' Scans waypoints in order. Action 2 marks the push steerpoint and action 4 marks a
            ' target but keeps scanning. Action 6 or any action of 9 or more marks the target and
            ' stops the scan. A later match overwrites an earlier one.
            For x = 0 To fclsMain.FlightTable(TmpFlightNr).numWaypoints - 1
                z = fclsMain.FlightTable(TmpFlightNr).waypoints(x).action

                If z = 2 Then
                    Packages(i).PushStpt = CByte(x)
                End If

                If z = 4 Then
                    Packages(i).TargetStpt = CByte(x)
                End If

                If z = 6 Or z >= 9 Then
                    Packages(i).TargetStpt = CByte(x)
                    Exit For
                End If
            Next

            ' A push value of 0 is treated as none found. If the target lies beyond steerpoint 3,
            ' the push falls back to the steerpoint just before it; for example, a target of 5
            ' gives a push of 4.
            If Packages(i).PushStpt = 0 AndAlso Packages(i).TargetStpt > 3 Then
                Packages(i).PushStpt = CByte(Packages(i).TargetStpt - 1)
            End If

            i = i + 1
        Next

    End Sub
    ''' <summary>
    ''' Copies ordnance rows 2, 3, 5 and 6 (column 0) into the labels. SetFuel and Weights run first
    ''' so the performance labels read next hold recalculated values.
    ''' </summary>
    Public Sub FillOrdnance()

        lblAA.Text = strOrdnanceNr1(2, 0)

        lblAG.Text = strOrdnanceNr1(3, 0)

        lblECM.Text = strOrdnanceNr1(5, 0)           ' ECM


        ' The tooltips repeat the air-to-air and air-to-ground text so the full string can be seen
        ' on hover.
        tltOrdnance.SetToolTip(lblAA, strOrdnanceNr1(2, 0))
        tltOrdnance.SetToolTip(lblAG, strOrdnanceNr1(3, 0))

        lblTanks.Text = strOrdnanceNr1(6, 0)           ' Tanks

        fclsMain.cntPerformance.SetFuel()

        fclsMain.cntPerformance.Weights()

        lblGrossWgt.Text = fclsMain.cntPerformance.lblGross_Val.Text

        lblDrag.Text = fclsMain.cntPerformance.lblDrag_Val.Text

        lblRotation.Text = fclsMain.cntPerformance.lblRotate_Val.Text

        lblTOFuel.Text = fclsMain.cntPerformance.lblFuel_val.Text
        ' Internal fuel starts as a copy of the takeoff fuel text; FillFuel sets both labels
        ' separately.
        lblIntFuel.Text = lblTOFuel.Text

    End Sub

    ''' <summary>
    ''' Pads the fuel values with leading spaces so the digits line up on the right. Values under
    ''' 1000 get three spaces, 1000–9999 two, and 10000–99998 one. For example, 850 becomes "   850"
    ''' and 12000 becomes " 12000".
    ''' </summary>
    Public Sub FillFuel()
        If fclsMain.cntPerformance.intTotalFuel < 1000 Then
            lblTOFuel.Text = "   " & fclsMain.cntPerformance.intTotalFuel
        ElseIf fclsMain.cntPerformance.intTotalFuel > 999 And fclsMain.cntPerformance.intTotalFuel <= 9999 Then
            lblTOFuel.Text = "  " & fclsMain.cntPerformance.intTotalFuel
        ElseIf fclsMain.cntPerformance.intTotalFuel > 9999 And fclsMain.cntPerformance.intTotalFuel < 99999 Then
            lblTOFuel.Text = " " & fclsMain.cntPerformance.intTotalFuel
        Else
            ' Values of 99999 or more fall through here with no padding, and the integer is
            ' converted to text by assignment.
            lblTOFuel.Text = fclsMain.cntPerformance.intTotalFuel
        End If

        If fclsMain.cntPerformance.intIntFuel < 1000 Then
            lblIntFuel.Text = "   " & fclsMain.cntPerformance.intIntFuel
        ElseIf fclsMain.cntPerformance.intIntFuel > 999 And fclsMain.cntPerformance.intIntFuel <= 9999 Then
            lblIntFuel.Text = "  " & fclsMain.cntPerformance.intIntFuel
        ElseIf fclsMain.cntPerformance.intIntFuel > 9999 And fclsMain.cntPerformance.intIntFuel < 99999 Then
            lblIntFuel.Text = " " & fclsMain.cntPerformance.intIntFuel
        Else
            lblIntFuel.Text = fclsMain.cntPerformance.intIntFuel
        End If

    End Sub

    ''' <summary>
    ''' Copies the six stored EWS strings into their text boxes in order.
    ''' </summary>
    Public Sub FillEws()
        ' EWS 
        txtEws1.Text = strEws1
        txtEws2.Text = strEws2
        txtEws3.Text = strEws3
        txtEws4.Text = strEws4
        txtEws5.Text = strEws5
        txtEws6.Text = strEws6

    End Sub


End Class
