Imports System.Drawing.Drawing2D
Imports DorveTo


Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region
    Private Sub AutoFillPPT()
        '<summary>
        '									Çompare distances to that stpt to 
        '									nearest 15 enemies and load in that 
        '									order into dtc
        '</summary>
        Dim bTU_Predefined As Boolean
        Dim BagDist As Double
        Dim Dist As Double
        Dim XYPos1 As PointF
        Dim XYPos2 As PointF
        Dim visIndex As Integer ' index for visible PPT list
        Dim iMinIndex As Integer
        Dim DTC As New clsLoadDTC
        Dim temp() As Camp_PPT
        Dim index As Integer

        ReDim temp(-1)
        ' Both tables must hold at least 15 entries or Array.Clear throws.
        Array.Clear(tblCampPPT, 0, 15)  ' as well as the shown ones
        Array.Clear(tblMissionPPT, 0, 15)


        ' first get dist to stpt
        For indexEnnemy = 0 To nmbOfPPT - 1
            'Get coordinates of Allied unit to be checked
            '
            XYPos2.X = Me.tblAF_PPT(indexEnnemy).FalconX
            XYPos2.Y = Me.tblAF_PPT(indexEnnemy).FalconY

            For index = 0 To FlightTable(SelFlightNr).numWaypoints - 1

                ' X takes GridY and Y takes GridX, both scaled by KM_TO_FT, to match FalconX and
                ' FalconY.
                XYPos1.X = FlightTable(SelFlightNr).waypoints(index).GridY * P.KM_TO_FT
                XYPos1.Y = FlightTable(SelFlightNr).waypoints(index).GridX * P.KM_TO_FT

                Dist = P.Distance(XYPos1, XYPos2)

                ' The first waypoint always sets BagDist; it is reset to 0
                ' after each unit, so with no waypoints DistToStpt stays 0.
                If BagDist > Dist Or index = 0 Then
                    BagDist = Dist
                End If
            Next

            tblAF_PPT(indexEnnemy).DistToStpt = BagDist
            BagDist = 0
        Next

        ' temp is sized to the whole table, so entries past nmbOfPPT stay at their default value.
        Array.Resize(temp, tblAF_PPT.Length)
        Array.Clear(temp, 0, temp.Length)

        visIndex = 0

        For i = 0 To nmbOfPPT - 1
            ' Start above any real distance; a unit at or beyond this value is never picked.
            BagDist = 99999999999
            bTU_Predefined = False
            For j = 0 To nmbOfPPT - 1
                ' DistToStpt of -1 marks a unit already placed in temp, so each pass of this
                ' selection sort picks the nearest unit still left.
                If Me.tblAF_PPT(j).DistToStpt <> -1 Then
                    Dist = Me.tblAF_PPT(j).DistToStpt
                    ' Strict less-than keeps units of equal distance in their original order.
                    If Dist < BagDist Then
                        BagDist = Dist
                        temp(visIndex) = Me.tblAF_PPT(j)
                        iMinIndex = j
                        bTU_Predefined = True
                    End If
                End If
            Next

            If bTU_Predefined Then
                visIndex = visIndex + 1
                Me.tblAF_PPT(iMinIndex).DistToStpt = -1
                iMinIndex = 0
            End If
        Next


        ' From here tblAF_PPT is sorted nearest first, which sets the DTC load order.
        Me.tblAF_PPT = temp
        visIndex = 0
        ' first fill the unrestricted list 
        ' limit the number of allies to dtc. prepare 
        ' the table
        If nmbOfPPT <= 15 Then
            For X = 0 To nmbOfPPT - 1
                Me.tblCampPPT(X) = Me.tblAF_PPT(X)
                Me.tblMissionPPT(X) = Me.tblAF_PPT(X)
                Me.tblAF_PPT(X).Used = 1
            Next
        Else
            ' sort out those within 1.5 * stpt radius
            For j = 0 To nmbOfPPT - 1
                ' Stop once indices 0 to 14 are filled.
                If visIndex > 14 Then Exit For
                ' With more than 15 units, only those with FalconRNG of at least 30000 are
                ' candidates, taken nearest first.
                If Me.tblAF_PPT(j).FalconRNG < 30000 Then Continue For

                ' calculate dist to waypoints
                XYPos2.X = Me.tblAF_PPT(j).FalconX
                XYPos2.Y = Me.tblAF_PPT(j).FalconY

                For i = 0 To FlightTable(SelFlightNr).numWaypoints - 1
                    XYPos1.X = FlightTable(SelFlightNr).waypoints(i).GridY *
                               P.KM_TO_FT

                    XYPos1.Y = FlightTable(SelFlightNr).waypoints(i).GridX *
                               P.KM_TO_FT

                    Dist = P.Distance(XYPos1, XYPos2)

                    ' For example, a FalconRNG of 40000 admits the unit if any waypoint lies
                    ' within 60000. Exit For after the first match so a unit is added once.
                    If Dist < 1.5F * Me.tblAF_PPT(j).FalconRNG Then

                        Me.tblCampPPT(visIndex) = Me.tblAF_PPT(j)
                        Me.tblMissionPPT(visIndex) = Me.tblAF_PPT(j)
                        Me.tblAF_PPT(j).Used = 1

                        If visIndex > 14 Then
                            visIndex = visIndex + 1
                            Exit For
                        Else
                            visIndex = visIndex + 1
                            Exit For

                        End If
                    End If
                Next i
            Next j
        End If

        ' clear uses counter
        For index = 0 To Me.tblSamOwnSide.Length - 1
            Me.tblSamOwnSide(index).Used = 0
        Next

        For index = 0 To Me.tblSamNoRadar.Length - 1
            Me.tblSamNoRadar(index).Used = 0
        Next

        Me.MapPoint = cntMap.Origin
        Draw(False)

        ' now fill labels according to the uni's order 
        ' of dist. to stpt.
        cntDTC.FillLabelsPPT()

    End Sub
End Class
