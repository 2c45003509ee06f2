Public Class clsBallistics
    Public TOF  As Double

    Const dblKTStoFeet_Sec As Double = 1.687778
    Const GRAVITY As Double = -32.177 ' ft/s2

    ''' <summary>
    ''' Steps the fall in 0.1 s increments until height reaches zero. Returns horizontal distance in
    ''' whole feet and leaves the fall time in TOF, rounded to 0.1 s.
    ''' </summary>
    Public Function Bombrange(ByVal DiveAngle As Integer, ByVal TAS As Integer, ByVal ReleaseHeight As Integer, ByVal Bombtype As String) As Double
        Dim dblAvb As Double
        Dim dblAvbw As Double
        Dim dblMaxAvbw As Double
        Dim dblMaxNetto As Double
        Dim dblT As Double
        Dim intCount As Integer
        Dim dblRAD As Double
        Dim dblDrag As Double
        Dim dblEnergy As Double
        Dim dblSv As Double
        Dim dblSH As Double
        Dim dblSRD As Double
        Dim dblSHT As Double
        Dim dblVy As Double
        Dim dblStepsize As Double
        Dim dblDeltaStep As Double
        Dim dblDtua As Double
        Dim dblDtva As Double
        Dim dblSTNetto As Double
        Dim dblOSH As Double
        Dim dblOSRD As Double

        dblStepsize = 0.1
        dblMaxAvbw = 140d
        dblMaxNetto = GRAVITY
        dblRAD = Math.PI / 180 * DiveAngle
        ' Knots to ft/s, e.g. 400 kt gives 675.11 ft/s.
        dblEnergy = TAS * dblKTStoFeet_Sec

        Dim vx0 As Double = Math.Round(Math.Cos(dblRAD) * dblEnergy, 2)
        ' Height grows by dblDtua, so a positive DiveAngle gives an upward starting speed.
        Dim Vy0 As Double = Math.Round(Math.Sin(dblRAD) * dblEnergy, 2)
        ' Half of GRAVITY, so the first whole second below uses 0.5·g·t² with t = 1.
        Dim ay As Double = -16.0885

        Dim vy As Double = Vy0
        Dim y As Double = ReleaseHeight
        Dim ntApproxTOF As Double = Math.Abs((-vy + Math.Sqrt(vy * Math.Abs(vy) - 4 * ay * y)) / (2 * ay))

        Select Case Bombtype
            Case ""
                dblSv = 0.165
            Case "Low"
                dblSv = 0.165
            Case "High"
                dblSv = 1
            Case "Cluster"
                dblSv = 0.165
        End Select

        ' The High class falls with this reduced downward acceleration instead of full gravity.
        If dblSv >= 1d Then dblMaxNetto = -20.91505

        dblSHT = 0
        dblSRD = ReleaseHeight
        dblDtva = vx0
        dblDtua = Vy0 + ay

        Vy0 = Vy0 + GRAVITY

        dblSHT = dblSHT + dblDtva
        dblSRD = dblSRD + dblDtua
        ' TOF starts at 1 because the first second is applied as one step before the loop.
        TOF = 1
        intCount = 0
        While dblSRD > 0 ' while the bomb is above ground
            intCount += 1
            dblAvb = Math.Sqrt(vx0 * vx0 + 0.1)
            dblVy = Math.Abs(vx0) / dblAvb
            ' For example, Low gives 0.165 × 140 = 23.1 ft/s² horizontal deceleration while vx0 is
            ' well above zero.
            dblDrag = dblSv * dblMaxAvbw * dblVy
            If dblDrag > 0 Then
                dblDeltaStep = Math.Abs(vx0) / dblDrag
                If dblDeltaStep < dblStepsize Then
                    dblStepsize = dblDeltaStep
                End If
            End If
            If vx0 > 0 Then
                dblDrag = -dblDrag
            End If
            ' Horizontal speed stops at zero, so drag never reverses the bomb.
            If vx0 <= 0 Then
                vx0 = 0
            Else
                vx0 = vx0 + dblDrag * dblStepsize
            End If
            Vy0 = Vy0 + dblMaxNetto * dblStepsize
            dblDtva = vx0 * dblStepsize - 0.5 * dblDrag * dblStepsize * dblStepsize
            dblDtua = Vy0 * dblStepsize - 0.5 * dblMaxNetto * dblStepsize * dblStepsize
            dblSHT = dblSHT + dblDtva
            dblSRD = dblSRD + dblDtua
            TOF += dblStepsize
        End While
        dblOSH = dblSHT
        dblOSRD = dblSRD
        ' Both values are negative here, which gives a positive fraction. For example, −2 ft over
        ' a −20 ft step takes off 0.01 s and a tenth of the last horizontal step.
        dblSTNetto = dblOSRD / dblDtua
        TOF -= dblSTNetto * If(intCount = 0, 1, dblStepsize)
        dblOSH = dblOSH - dblSTNetto * dblDtva
        TOF = Math.Round(TOF, 1)
        Bombrange = Math.Round(dblOSH, 0)
    End Function

End Class
