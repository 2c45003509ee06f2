' Two independent lookups turn an integer drag index into a fixed climb schedule string, using the
' same five bands that end at 50, 150, 250, 350 and 400.
Partial Public Class clsPW220
#Region "CLIMB SCHEDULE"
    Public Function ClimbScheduleMIL(ByVal DragIndex As Integer) As String
        ' Starts empty so a drag index above 400 falls through every branch and returns an empty
        ' string.
        Dim CL As String = ""
        ' Zero and negative indexes also land here; for example, 120 fails this test and matches
        ' the next band, giving "380/0.85".
        If DragIndex <= 50 Then
            CL = "450/0.88"
        ElseIf DragIndex > 50 And DragIndex <= 150 Then
            CL = "380/0.85"
        ElseIf DragIndex > 150 And DragIndex <= 250 Then
            CL = "340/0.75"
        ElseIf DragIndex > 250 And DragIndex <= 350 Then
            CL = "310/0.68"
        ElseIf DragIndex > 350 And DragIndex <= 400 Then
            CL = "290/0.64"
        End If
        Return CL
    End Function
#End Region
#Region "CLIMB SCHEDULE"
    Public Function ClimbScheduleAB(ByVal DragIndex As Integer) As String
        Dim CL As String
        If DragIndex <= 50 Then
            CL = "550/0.90"
        ElseIf DragIndex > 50 And DragIndex <= 150 Then
            CL = "530/0.90"
        ElseIf DragIndex > 150 And DragIndex <= 250 Then
            CL = "460/0.88"
        ElseIf DragIndex > 250 And DragIndex <= 350 Then
            CL = "400/0.87"
        ElseIf DragIndex > 350 And DragIndex <= 400 Then
            CL = "360/0.85"
        Else
            ' As in the MIL schedule, a drag index above 400 matches no band, so an empty string is returned.
            CL = ""
        End If
        Return CL
    End Function
#End Region

End Class
