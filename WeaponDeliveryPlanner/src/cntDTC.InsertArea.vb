' Copies the corner points of up to four selected areas into the shared line tables and refreshes
' the control to show them. InsertArea reads four row indexes held on fclsMain; each index that is
' not -1 picks a row of AreaTable whose five points fill a block of five slots in both tblCampLine
' and tblMissionLine. The X and Y of all twenty slots in each table are then turned into a string
' by objC.FeetToCoords and split at the first "/" into North and East text. Last, the saved flags
' are cleared and the saved status, labels, line display and (in MAP mode) the map are refreshed,
' in that order, so each step sees the new table values.
Imports BMS.CampaignManagement
Imports BMS.CampaignBase
Imports BMS.WayPoints
Imports BMS

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Writes area points into both line tables, derives their North/East text, then marks the work
    ''' unsaved and redraws; it returns nothing and reports no errors itself.
    ''' </summary>
    Public Sub InsertArea()
        ' strNorth holds one character at a time during the "/" scan; intStart is read again after
        ' each scan loop, so its final value there decides where the string is cut.
        Dim strNorth As Char, i As Integer, intStart As Integer, intEnd As Integer
        Dim strPoint As String
        ' An index of -1 means the first area slot is empty; slots 0-4 are then left untouched and
        ' keep whatever points they already held.
        If fclsMain.intAreaRow1 <> -1 Then
            fclsMain.tblCampLine(0).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point1_X
            fclsMain.tblCampLine(0).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point1_Y
            fclsMain.tblCampLine(0).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point1_Z
            fclsMain.tblCampLine(1).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point2_X
            fclsMain.tblCampLine(1).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point2_Y
            fclsMain.tblCampLine(1).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point2_Z
            fclsMain.tblCampLine(2).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point3_X
            fclsMain.tblCampLine(2).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point3_Y
            fclsMain.tblCampLine(2).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point3_Z
            fclsMain.tblCampLine(3).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point4_X
            fclsMain.tblCampLine(3).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point4_Y
            fclsMain.tblCampLine(3).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point4_Z
            fclsMain.tblCampLine(4).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point5_X
            fclsMain.tblCampLine(4).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point5_Y
            fclsMain.tblCampLine(4).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point5_Z

            ' The same five points go into the mission table at the same indexes, so both tables
            ' carry identical coordinates for this block.
            fclsMain.tblMissionLine(0).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point1_X
            fclsMain.tblMissionLine(0).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point1_Y
            fclsMain.tblMissionLine(0).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point1_Z
            fclsMain.tblMissionLine(1).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point2_X
            fclsMain.tblMissionLine(1).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point2_Y
            fclsMain.tblMissionLine(1).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point2_Z
            fclsMain.tblMissionLine(2).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point3_X
            fclsMain.tblMissionLine(2).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point3_Y
            fclsMain.tblMissionLine(2).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point3_Z
            fclsMain.tblMissionLine(3).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point4_X
            fclsMain.tblMissionLine(3).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point4_Y
            fclsMain.tblMissionLine(3).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point4_Z
            fclsMain.tblMissionLine(4).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow1).Point5_X
            fclsMain.tblMissionLine(4).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow1).Point5_Y
            fclsMain.tblMissionLine(4).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow1).Point5_Z
        End If

        ' The second selected area fills slots 5-9, five slots after the first block, with the
        ' same -1 skip rule.
        If fclsMain.intAreaRow2 <> -1 Then
            fclsMain.tblCampLine(5).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point1_X
            fclsMain.tblCampLine(5).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point1_Y
            fclsMain.tblCampLine(5).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point1_Z
            fclsMain.tblCampLine(6).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point2_X
            fclsMain.tblCampLine(6).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point2_Y
            fclsMain.tblCampLine(6).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point2_Z
            fclsMain.tblCampLine(7).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point3_X
            fclsMain.tblCampLine(7).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point3_Y
            fclsMain.tblCampLine(7).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point3_Z
            fclsMain.tblCampLine(8).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point4_X
            fclsMain.tblCampLine(8).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point4_Y
            fclsMain.tblCampLine(8).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point4_Z
            fclsMain.tblCampLine(9).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point5_X
            fclsMain.tblCampLine(9).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point5_Y
            fclsMain.tblCampLine(9).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point5_Z

            fclsMain.tblMissionLine(5).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point1_X
            fclsMain.tblMissionLine(5).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point1_Y
            fclsMain.tblMissionLine(5).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point1_Z
            fclsMain.tblMissionLine(6).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point2_X
            fclsMain.tblMissionLine(6).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point2_Y
            fclsMain.tblMissionLine(6).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point2_Z
            fclsMain.tblMissionLine(7).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point3_X
            fclsMain.tblMissionLine(7).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point3_Y
            fclsMain.tblMissionLine(7).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point3_Z
            fclsMain.tblMissionLine(8).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point4_X
            fclsMain.tblMissionLine(8).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point4_Y
            fclsMain.tblMissionLine(8).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point4_Z
            fclsMain.tblMissionLine(9).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow2).Point5_X
            fclsMain.tblMissionLine(9).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow2).Point5_Y
            fclsMain.tblMissionLine(9).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow2).Point5_Z
        End If

        ' The third selected area fills slots 10-14 of both tables.
        If fclsMain.intAreaRow3 <> -1 Then
            fclsMain.tblCampLine(10).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point1_X
            fclsMain.tblCampLine(10).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point1_Y
            fclsMain.tblCampLine(10).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point1_Z
            fclsMain.tblCampLine(11).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point2_X
            fclsMain.tblCampLine(11).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point2_Y
            fclsMain.tblCampLine(11).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point2_Z
            fclsMain.tblCampLine(12).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point3_X
            fclsMain.tblCampLine(12).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point3_Y
            fclsMain.tblCampLine(12).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point3_Z
            fclsMain.tblCampLine(13).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point4_X
            fclsMain.tblCampLine(13).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point4_Y
            fclsMain.tblCampLine(13).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point4_Z
            fclsMain.tblCampLine(14).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point5_X
            fclsMain.tblCampLine(14).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point5_Y
            fclsMain.tblCampLine(14).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point5_Z

            fclsMain.tblMissionLine(10).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point1_X
            fclsMain.tblMissionLine(10).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point1_Y
            fclsMain.tblMissionLine(10).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point1_Z
            fclsMain.tblMissionLine(11).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point2_X
            fclsMain.tblMissionLine(11).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point2_Y
            fclsMain.tblMissionLine(11).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point2_Z
            fclsMain.tblMissionLine(12).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point3_X
            fclsMain.tblMissionLine(12).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point3_Y
            fclsMain.tblMissionLine(12).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point3_Z
            fclsMain.tblMissionLine(13).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point4_X
            fclsMain.tblMissionLine(13).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point4_Y
            fclsMain.tblMissionLine(13).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point4_Z
            fclsMain.tblMissionLine(14).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow3).Point5_X
            fclsMain.tblMissionLine(14).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow3).Point5_Y
            fclsMain.tblMissionLine(14).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow3).Point5_Z
        End If

        ' The fourth selected area fills slots 15-19, so the four blocks of five together cover
        ' the twenty slots that the loops below walk.
        If fclsMain.intAreaRow4 <> -1 Then
            fclsMain.tblCampLine(15).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point1_X
            fclsMain.tblCampLine(15).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point1_Y
            fclsMain.tblCampLine(15).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point1_Z
            fclsMain.tblCampLine(16).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point2_X
            fclsMain.tblCampLine(16).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point2_Y
            fclsMain.tblCampLine(16).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point2_Z
            fclsMain.tblCampLine(17).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point3_X
            fclsMain.tblCampLine(17).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point3_Y
            fclsMain.tblCampLine(17).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point3_Z
            fclsMain.tblCampLine(18).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point4_X
            fclsMain.tblCampLine(18).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point4_Y
            fclsMain.tblCampLine(18).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point4_Z
            fclsMain.tblCampLine(19).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point5_X
            fclsMain.tblCampLine(19).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point5_Y
            fclsMain.tblCampLine(19).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point5_Z

            fclsMain.tblMissionLine(15).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point1_X
            fclsMain.tblMissionLine(15).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point1_Y
            fclsMain.tblMissionLine(15).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point1_Z
            fclsMain.tblMissionLine(16).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point2_X
            fclsMain.tblMissionLine(16).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point2_Y
            fclsMain.tblMissionLine(16).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point2_Z
            fclsMain.tblMissionLine(17).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point3_X
            fclsMain.tblMissionLine(17).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point3_Y
            fclsMain.tblMissionLine(17).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point3_Z
            fclsMain.tblMissionLine(18).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point4_X
            fclsMain.tblMissionLine(18).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point4_Y
            fclsMain.tblMissionLine(18).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point4_Z
            fclsMain.tblMissionLine(19).FalconX = fclsMain.AreaTable(fclsMain.intAreaRow4).Point5_X
            fclsMain.tblMissionLine(19).FalconY = fclsMain.AreaTable(fclsMain.intAreaRow4).Point5_Y
            fclsMain.tblMissionLine(19).FalconZ = fclsMain.AreaTable(fclsMain.intAreaRow4).Point5_Z
        End If

        ' Every one of the twenty slots is converted, including blocks skipped above, so those
        ' keep their old points but get their North/East text rebuilt from them.
        For i = 0 To 20 - 1
            ' Only X and Y are passed; the Z values copied above play no part in the North/East
            ' text.
            strPoint = objC.FeetToCoords(fclsMain.tblCampLine(i).FalconX, fclsMain.tblCampLine(i).FalconY)
            intEnd = strPoint.Length
            ' Mid$ is 1-based, so the scan starts at 1; it stops at intEnd - 1, so the last
            ' character is never tested and a "/" found there is treated as no "/".
            For intStart = 1 To intEnd - 1
                strNorth = Mid$(strPoint, intStart, 1)
                If strNorth = "/" Then Exit For
            Next intStart

            ' After Exit For, intStart is the slash position: for "12.3/45.6" (length 9) the slash
            ' is at 5, so North is Mid$(s, 1, 4) = "12.3". If no "/" is found the loop runs out
            ' with intStart = intEnd, so North becomes every character but the last; for an empty
            ' string the loop never runs, intStart stays 1 and North is "".
            fclsMain.tblCampLine(i).North = Mid$(strPoint, 1, intStart - 1)

            ' Mid$ returns only what is left when the length argument runs past the end, so
            ' passing intEnd simply takes the rest: for "12.3/45.6" that is Mid$(s, 6, 9) =
            ' "45.6". With no "/" found the start is intEnd + 1, past the end, so East is "".
            fclsMain.tblCampLine(i).East = Mid$(strPoint, intStart + 1, intEnd)
        Next i

        ' The mission table gets the same conversion and the same edge cases as the loop above, so
        ' the two tables end up with matching North/East text.
        For i = 0 To 20 - 1
            strPoint = objC.FeetToCoords(fclsMain.tblMissionLine(i).FalconX, fclsMain.tblMissionLine(i).FalconY)
            intEnd = strPoint.Length
            For intStart = 1 To intEnd - 1
                strNorth = Mid$(strPoint, intStart, 1)
                If strNorth = "/" Then Exit For
            Next intStart

            fclsMain.tblMissionLine(i).North = Mid$(strPoint, 1, intStart - 1)

            fclsMain.tblMissionLine(i).East = Mid$(strPoint, intStart + 1, intEnd)
        Next i

        ' Both flags are cleared before Check_Saved_Status runs, so the status check sees the
        ' inserted area as unsaved work.
        blnCallsignSaved = False
        blnMissionSaved = False
        Check_Saved_Status()
        ' The label and line refreshes run only after both tables have their North and East set,
        ' so they show the new values instead of stale ones.
        FillLabelsLines()
        FillLines()

        ' The map is redrawn only when the selection flag is exactly "MAP"; in any other mode the
        ' new points appear only in the labels and lines.
        If fclsMain.strSelectionFlag = "MAP" Then fclsMain.Draw(False)

    End Sub
End Class
