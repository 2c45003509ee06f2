Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Math

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The four labels show the per-line results; FillLines gives each the text "Line N: " followed
    ''' by what FindArea returned for line N.
    ''' </summary>
    Friend WithEvents lblLine_3 As System.Windows.Forms.Label
    Friend WithEvents lblLine_2 As System.Windows.Forms.Label
    Friend WithEvents lblLine_4 As System.Windows.Forms.Label
    Friend WithEvents lblLine_1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns the area name for line LineNumber (1 to 4), "No Line" when the line has no start
    ''' point, or "Random Line" when no area of the current theater matches it.
    ''' </summary>
    Public Function FindArea(ByVal LineNumber As Integer) As String
        Dim LineStart As Point
        Dim LineMidLeft As Point
        Dim LineMidRight As Point
        Dim LineEnd As Point
        Dim DeltaX As Double
        Dim DeltaY As Double
        Dim x As Integer
        Dim CurrentArea As Integer
        Dim L1LineEnd As Point

        If fclsMain.cntDTC.blnCamp_TE Then
            If LineNumber = 1 Then
                LineStart.X = fclsMain.tblCampLine(0).FalconX
                LineStart.Y = fclsMain.tblCampLine(0).FalconY
                LineMidLeft.X = fclsMain.tblCampLine(1).FalconX
                LineMidLeft.Y = fclsMain.tblCampLine(1).FalconY
                LineMidRight.X = fclsMain.tblCampLine(2).FalconX
                LineMidRight.Y = fclsMain.tblCampLine(2).FalconY
                LineEnd.X = fclsMain.tblCampLine(3).FalconX
                LineEnd.Y = fclsMain.tblCampLine(3).FalconY
                ' L1LineEnd is the fifth point of the selected line, compared with Point5 of each
                ' area.
                L1LineEnd.X = fclsMain.tblCampLine(4).FalconX
                L1LineEnd.Y = fclsMain.tblCampLine(4).FalconY
            ElseIf LineNumber = 2 Then
                LineStart.X = fclsMain.tblCampLine(5).FalconX
                LineStart.Y = fclsMain.tblCampLine(5).FalconY
                LineMidLeft.X = fclsMain.tblCampLine(6).FalconX
                LineMidLeft.Y = fclsMain.tblCampLine(6).FalconY
                LineMidRight.X = fclsMain.tblCampLine(7).FalconX
                LineMidRight.Y = fclsMain.tblCampLine(7).FalconY
                LineEnd.X = fclsMain.tblCampLine(8).FalconX
                LineEnd.Y = fclsMain.tblCampLine(8).FalconY
                L1LineEnd.X = fclsMain.tblCampLine(9).FalconX
                L1LineEnd.Y = fclsMain.tblCampLine(9).FalconY
            ElseIf LineNumber = 3 Then
                LineStart.X = fclsMain.tblCampLine(10).FalconX
                LineStart.Y = fclsMain.tblCampLine(10).FalconY
                LineMidLeft.X = fclsMain.tblCampLine(11).FalconX
                LineMidLeft.Y = fclsMain.tblCampLine(11).FalconY
                LineMidRight.X = fclsMain.tblCampLine(12).FalconX
                LineMidRight.Y = fclsMain.tblCampLine(12).FalconY
                LineEnd.X = fclsMain.tblCampLine(13).FalconX
                LineEnd.Y = fclsMain.tblCampLine(13).FalconY
                L1LineEnd.X = fclsMain.tblCampLine(14).FalconX
                L1LineEnd.Y = fclsMain.tblCampLine(14).FalconY
            ElseIf LineNumber = 4 Then
                LineStart.X = fclsMain.tblCampLine(15).FalconX
                LineStart.Y = fclsMain.tblCampLine(15).FalconY
                LineMidLeft.X = fclsMain.tblCampLine(16).FalconX
                LineMidLeft.Y = fclsMain.tblCampLine(16).FalconY
                LineMidRight.X = fclsMain.tblCampLine(17).FalconX
                LineMidRight.Y = fclsMain.tblCampLine(17).FalconY
                LineEnd.X = fclsMain.tblCampLine(18).FalconX
                LineEnd.Y = fclsMain.tblCampLine(18).FalconY
                L1LineEnd.X = fclsMain.tblCampLine(19).FalconX
                L1LineEnd.Y = fclsMain.tblCampLine(19).FalconY
            End If
        Else
            If LineNumber = 1 Then
                LineStart.X = fclsMain.tblMissionLine(0).FalconX
                LineStart.Y = fclsMain.tblMissionLine(0).FalconY
                LineMidLeft.X = fclsMain.tblMissionLine(1).FalconX
                LineMidLeft.Y = fclsMain.tblMissionLine(1).FalconY
                LineMidRight.X = fclsMain.tblMissionLine(2).FalconX
                LineMidRight.Y = fclsMain.tblMissionLine(2).FalconY
                LineEnd.X = fclsMain.tblMissionLine(3).FalconX
                LineEnd.Y = fclsMain.tblMissionLine(3).FalconY
                L1LineEnd.X = fclsMain.tblMissionLine(4).FalconX
                L1LineEnd.Y = fclsMain.tblMissionLine(4).FalconY
            ElseIf LineNumber = 2 Then
                LineStart.X = fclsMain.tblMissionLine(5).FalconX
                LineStart.Y = fclsMain.tblMissionLine(5).FalconY
                LineMidLeft.X = fclsMain.tblMissionLine(6).FalconX
                LineMidLeft.Y = fclsMain.tblMissionLine(6).FalconY
                LineMidRight.X = fclsMain.tblMissionLine(7).FalconX
                LineMidRight.Y = fclsMain.tblMissionLine(7).FalconY
                LineEnd.X = fclsMain.tblMissionLine(8).FalconX
                LineEnd.Y = fclsMain.tblMissionLine(8).FalconY
                L1LineEnd.X = fclsMain.tblMissionLine(9).FalconX
                L1LineEnd.Y = fclsMain.tblMissionLine(9).FalconY
            ElseIf LineNumber = 3 Then
                LineStart.X = fclsMain.tblMissionLine(10).FalconX
                LineStart.Y = fclsMain.tblMissionLine(10).FalconY
                LineMidLeft.X = fclsMain.tblMissionLine(11).FalconX
                LineMidLeft.Y = fclsMain.tblMissionLine(11).FalconY
                LineMidRight.X = fclsMain.tblMissionLine(12).FalconX
                LineMidRight.Y = fclsMain.tblMissionLine(12).FalconY
                LineEnd.X = fclsMain.tblMissionLine(13).FalconX
                LineEnd.Y = fclsMain.tblMissionLine(13).FalconY
                L1LineEnd.X = fclsMain.tblMissionLine(14).FalconX
                L1LineEnd.Y = fclsMain.tblMissionLine(14).FalconY
            ElseIf LineNumber = 4 Then
                LineStart.X = fclsMain.tblMissionLine(15).FalconX
                LineStart.Y = fclsMain.tblMissionLine(15).FalconY
                LineMidLeft.X = fclsMain.tblMissionLine(16).FalconX
                LineMidLeft.Y = fclsMain.tblMissionLine(16).FalconY
                LineMidRight.X = fclsMain.tblMissionLine(17).FalconX
                LineMidRight.Y = fclsMain.tblMissionLine(17).FalconY
                LineEnd.X = fclsMain.tblMissionLine(18).FalconX
                LineEnd.Y = fclsMain.tblMissionLine(18).FalconY
                L1LineEnd.X = fclsMain.tblMissionLine(19).FalconX
                L1LineEnd.Y = fclsMain.tblMissionLine(19).FalconY
            End If
        End If

        ' Only the start point is tested: a line whose first point is (0, 0) counts as absent even
        ' if its other rows hold values.
        If LineStart.X = 0 And LineStart.Y = 0 Then
            FindArea = "No Line"
            Exit Function
        End If

        ' Areas are tried in order. If any point of an area misses, the search goes on with the
        ' next area, so a later area that matches all five points is still found.
        For x = 0 To fclsMain.numAreas - 1
            ' Each point must be within 50 on X and on Y separately, a square window rather than a
            ' circle. Example: a start of (1000, 2000) against Point1 (1040, 1960) gives deltas 40
            ' and 40, both below 50, so the test passes; Point1 (1050, 2000) gives a DeltaX of 50,
            ' which fails because the test is strict.
            DeltaX = Abs(LineStart.X - fclsMain.AreaTable(x).Point1_X)
            DeltaY = Abs(LineStart.Y - fclsMain.AreaTable(x).Point1_Y)
            If DeltaX < 50 And DeltaY < 50 Then
                ' CurrentArea holds the candidate's index for the remaining four comparisons and
                ' for reading its name.
                CurrentArea = x
                ' Points are compared pairwise in a fixed order: LineMidLeft with Point2,
                ' LineMidRight with Point3, LineEnd with Point4 and L1LineEnd with Point5.
                ' Changing the order of the stored rows in either the line tables or the area
                ' table changes which areas can match.
                DeltaX = Abs(LineMidLeft.X - fclsMain.AreaTable(CurrentArea).Point2_X)
                DeltaY = Abs(LineMidLeft.Y - fclsMain.AreaTable(CurrentArea).Point2_Y)
                If DeltaX < 50 And DeltaY < 50 Then
                    DeltaX = Abs(LineMidRight.X - fclsMain.AreaTable(CurrentArea).Point3_X)
                    DeltaY = Abs(LineMidRight.Y - fclsMain.AreaTable(CurrentArea).Point3_Y)
                    If DeltaX < 50 And DeltaY < 50 Then
                        DeltaX = Abs(LineEnd.X - fclsMain.AreaTable(CurrentArea).Point4_X)
                        DeltaY = Abs(LineEnd.Y - fclsMain.AreaTable(CurrentArea).Point4_Y)
                        If DeltaX < 50 And DeltaY < 50 Then
                            DeltaX = Abs(L1LineEnd.X - fclsMain.AreaTable(CurrentArea).Point5_X)
                            DeltaY = Abs(L1LineEnd.Y - fclsMain.AreaTable(CurrentArea).Point5_Y)
                            If DeltaX < 50 And DeltaY < 50 Then
                                ' Even when all five points match, the area only counts if it
                                ' belongs to the current theater. Otherwise the search goes on
                                ' with the next area.
                                If fclsMain.intTheaterID = fclsMain.AreaTable(CurrentArea).TheaterId Then
                                    ' The first area in table order that passes all five checks
                                    ' and the theater check supplies the result; its name is
                                    ' converted to a string and passed through L.FixName.
                                    FindArea = L.FixName(CStr(fclsMain.AreaTable(CurrentArea).name))
                                Else
                                    FindArea = "Random Line"
                                    Continue For
                                End If
                                ' Reached only after a theater match, since every other branch
                                ' continues the loop; later areas are not examined.
                                Exit Function
                            Else
                                ' The "Random Line" values set inside the loop are provisional: a
                                ' later match overwrites them, and the assignment after the loop
                                ' gives the same value when nothing matches.
                                FindArea = "Random Line"
                                Continue For
                            End If
                        Else
                            FindArea = "Random Line"
                            Continue For
                        End If
                    Else
                        FindArea = "Random Line"
                        Continue For
                    End If
                Else
                    FindArea = "Random Line"
                    Continue For
                End If
            End If
        Next x
        ' This is reached when no area of the current theater matches all five points, or when
        ' there are no areas at all (numAreas = 0).
        FindArea = "Random Line"
    End Function


    ''' <summary>
    ''' Refreshes all four line captions at once; each FindArea call scans the whole area table
    ''' again, so the cost grows with four times numAreas.
    ''' </summary>
    Public Sub FillLines()
        Dim sLine1, sLine2, sLine3, sLine4 As String

        ' Results are stored before any label is written so that both sets of labels receive the
        ' same strings from a single FindArea call per line.
        sLine1 = FindArea(1)
        sLine2 = FindArea(2)
        sLine3 = FindArea(3)
        sLine4 = FindArea(4)
        lblLine_1.Text = "Line 1: " & sLine1
        lblLine_2.Text = "Line 2: " & sLine2
        lblLine_3.Text = "Line 3: " & sLine3
        lblLine_4.Text = "Line 4: " & sLine4

        ' The same captions are copied to the labels on fclsMain, keeping that form's display in
        ' step with this control's.
        fclsMain.lblLine_1.Text = "Line 1: " & sLine1
        fclsMain.lblLine_2.Text = "Line 2: " & sLine2
        fclsMain.lblLine_3.Text = "Line 3: " & sLine3
        fclsMain.lblLine_4.Text = "Line 4: " & sLine4
    End Sub

End Class
