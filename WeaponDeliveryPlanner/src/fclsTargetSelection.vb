Imports DorveTo

''' <summary>
''' Picks a target from the campaign's objectives and, optionally, one of the objective's
''' buildings. On Apply it returns the objective row (SelObjective), the building index relative
''' to the objective's first feature (TgtBld, -1 for the objective itself) and the position as the
''' DTC stores it: feet (UseFalconX north, UseFalconY east, UseFalconZ), degrees (UseNorth,
''' UseEast) and the building name (UseBuilding).
''' </summary>
Public Class fclsTargetSelection

    Public SelObjective As Int32 = -1
    Public TgtBld As Int32 = -1
    Public UseFalconX As Single
    Public UseFalconY As Single
    Public UseFalconZ As Single
    Public UseNorth As String = ""
    Public UseEast As String = ""
    Public UseBuilding As String = "Random location"

    Private L As New CampLib
    Private objC As New clsCoordinates
    ' Objective rows in list order.
    Private ObjRows() As Int32

    Private Sub fclsTargetSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n As Int32 = 0
        lstObjectives.Items.Clear()
        ReDim ObjRows(-1)
        If IsNothing(fclsMain.ObjectiveTable) Then Exit Sub
        For i As Int32 = 0 To fclsMain.ObjectiveTable.Length - 1
            If IsNothing(fclsMain.ObjectiveTable(i)) Then Continue For
            ReDim Preserve ObjRows(n)
            ObjRows(n) = i
            lstObjectives.Items.Add(fclsMain.GetObjName(fclsMain.ObjectiveTable(i).id))
            n += 1
        Next i
    End Sub

    ''' <summary>
    ''' Object data row of objective row ObjRow, as cntDataCard finds it for fclsFed.
    ''' </summary>
    Private Function ObjDataRow(ByVal ObjRow As Int32) As Int32
        Dim CT As Int32 = fclsMain.ObjectiveTable(ObjRow).entityType - 100
        Return fclsMain.classTableEntries(CT).dataType
    End Function

    Private Sub lstObjectives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstObjectives.SelectedIndexChanged
        Dim SelObj, c, i As Int32
        lstBuildings.Items.Clear()
        If lstObjectives.SelectedIndex < 0 Then Exit Sub
        SelObj = ObjDataRow(ObjRows(lstObjectives.SelectedIndex))
        For k As Int32 = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
            c = fclsMain.ObjectDataEntries(SelObj).FirstFeature + k
            i = fclsMain.FeatureEntryDataTable(c).Index
            lstBuildings.Items.Add(L.FixName(fclsMain.FeatureDataEntries(fclsMain.classTableEntries(i).dataType).Name))
        Next k
    End Sub

    ''' <summary>
    ''' The objective's centre in feet, as fclsFed: north from y, east from x, each plus half a
    ''' kilometre; a chosen building adds its offset (north Offset.y, east Offset.x). The elevation is
    ''' the terrain's at that point, in whole feet.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Dim SelObj, c As Int32
        Dim strCoords As String
        If lstObjectives.SelectedIndex < 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
        SelObjective = ObjRows(lstObjectives.SelectedIndex)
        UseFalconX = (fclsMain.ObjectiveTable(SelObjective).y + 0.5F) * clsPhyconst.KM_TO_FT
        UseFalconY = (fclsMain.ObjectiveTable(SelObjective).x + 0.5F) * clsPhyconst.KM_TO_FT
        TgtBld = lstBuildings.SelectedIndex
        If TgtBld >= 0 Then
            SelObj = ObjDataRow(SelObjective)
            c = fclsMain.ObjectDataEntries(SelObj).FirstFeature + TgtBld
            UseFalconX += fclsMain.FeatureEntryDataTable(c).Offset.y
            UseFalconY += fclsMain.FeatureEntryDataTable(c).Offset.x
            UseBuilding = CStr(lstBuildings.SelectedItem)
        Else
            UseBuilding = "Random location"
        End If
        UseFalconZ = CSng(Math.Round(fclsMain.GetTerrainHeight(UseFalconX, UseFalconY), 0))
        strCoords = objC.FeetToCoords(CStr(CInt(UseFalconX)), CStr(CInt(UseFalconY)))
        UseNorth = objC.GetNorthDeg(strCoords)
        UseEast = objC.GetEastDeg(strCoords)
    End Sub

End Class
