Partial Public Class cntHADB
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The slider value is divided by 10 and floored at 1, then multiplied by 50000 ft to give
    ''' the view width that Draw reads from intZoomFactor.
    ''' </summary>
    Public Sub ZoomLevel()

        Dim dblZF As Double
        dblZF = trbZoom.Value / 10
        If dblZF < 1.0 Then
            dblZF = 1.0
        End If

        Dim intI As Integer
        intI = 100 - trbZoom.Value
        If intI = 100 Then
            lblZoom.Text = intI & "%"
        ElseIf intI < 100 And intI > 9 Then
            lblZoom.Text = " " & intI & "%"
        Else
            lblZoom.Text = "  " & intI & "%"
        End If

        intZoomFactor = CInt(50000 * dblZF)

        Me.Draw(False)

        GC.Collect()

    End Sub

End Class
