''' <summary>
''' Estimates a bomb's horizontal travel to the ground and its time of fall by stepping a point-mass
''' trajectory. Speed is split by dive angle into feet-per-second components. A fixed one-second
''' first step is followed by short steps with horizontal drag set by bomb type, and the last step
''' is scaled back to the ground crossing. Bombrange returns whole feet and leaves the time in TOF,
''' which is valid only after a call.
''' </summary>
Public Class clsBallistics
    ''' <summary>
    ''' Seconds from release to impact, rounded to 0.1 s.
    ''' </summary>
    Public TOF  As Double

    Const dblKTStoFeet_Sec As Double = 1.687778
    Const GRAVITY As Double = -32.177 ' ft/s2

    Public Function Bombrange(ByVal DiveAngle As Integer, ByVal TAS As Integer, ByVal ReleaseHeight As Integer, ByVal Bombtype As String) As Double
        Dim dblAvb As Double
        Dim dblAvbw As Double
        Dim dblMaxAvbw As Double
        Dim dblVerticalAccel As Double
        Dim dblT As Double
        Dim intCount As Integer
        Dim dblRAD As Double
        Dim dblDrag As Double
        Dim dblSpeed As Double
        Dim dblDragFactor As Double
        Dim dblSH As Double
        Dim dblHeight As Double
        Dim dblDistance As Double
        Dim dblVy As Double
        Dim dblStepsize As Double
        Dim dblDeltaStep As Double
        Dim dblHeightStep As Double
        Dim dblDistanceStep As Double
        Dim dblOvershoot As Double

        dblStepsize = 0.1
        dblMaxAvbw = 140d
        dblVerticalAccel = GRAVITY
        dblRAD = Math.PI / 180 * DiveAngle
        ' 450 kt becomes about 759.5 ft/s; at DiveAngle -30 that splits into about 657.75 ft/s
        ' forward and -379.75 ft/s vertical.
        dblSpeed = TAS * dblKTStoFeet_Sec

        Dim vx0 As Double = Math.Round(Math.Cos(dblRAD) * dblSpeed, 2)
        ' Height grows by dblHeightStep, so a positive DiveAngle gives an upward starting speed.
        Dim Vy0 As Double = Math.Round(Math.Sin(dblRAD) * dblSpeed, 2)
        Dim ay As Double = -16.0885

        Dim vy As Double = Vy0
        Dim y As Double = ReleaseHeight
        Dim ntApproxTOF As Double = Math.Abs((-vy + Math.Sqrt(vy * Math.Abs(vy) - 4 * ay * y)) / (2 * ay))

        ' A Bombtype not listed leaves the factor at 0, so no horizontal drag applies.
        Select Case Bombtype
            Case ""
                dblDragFactor = 0.165
            Case "Low"
                dblDragFactor = 0.165
            Case "High"
                dblDragFactor = 1
            Case "Cluster"
                dblDragFactor = 0.165
        End Select

        ' Only "High" reaches this, and its loop steps use this weaker vertical acceleration,
        ' while the first one-second step still uses ay.
        If dblDragFactor >= 1d Then dblVerticalAccel = -20.91505

        dblDistance = 0
        dblHeight = ReleaseHeight
        dblDistanceStep = vx0
        ' The first second uses ay, half of GRAVITY, as the one-half a t squared term for t = 1,
        ' matching TOF = 1 below.
        dblHeightStep = Vy0 + ay

        Vy0 = Vy0 + GRAVITY

        dblDistance = dblDistance + dblDistanceStep
        dblHeight = dblHeight + dblHeightStep
        TOF = 1
        intCount = 0
        While dblHeight > 0 ' while the bomb is above ground
            intCount += 1
            dblAvb = Math.Sqrt(vx0 * vx0 + 0.1)
            dblVy = Math.Abs(vx0) / dblAvb
            ' This is close to 140 times the factor once vx0 is large: 23.1 ft/s² for 0.165 and
            ' 140 ft/s² for High.
            dblDrag = dblDragFactor * dblMaxAvbw * dblVy
            If dblDrag > 0 Then
                dblDeltaStep = Math.Abs(vx0) / dblDrag
                If dblDeltaStep < dblStepsize Then
                    ' The step shrinks only once vx0 falls below drag times the current step (0.1
                    ' s at first), so the next update brings vx0 to 0 instead of reversing it; the
                    ' step never grows back.
                    dblStepsize = dblDeltaStep
                End If
            End If
            If vx0 > 0 Then
                dblDrag = -dblDrag
            End If
            If vx0 <= 0 Then
                vx0 = 0
            Else
                vx0 = vx0 + dblDrag * dblStepsize
            End If
            Vy0 = Vy0 + dblVerticalAccel * dblStepsize
            dblDistanceStep = vx0 * dblStepsize - 0.5 * dblDrag * dblStepsize * dblStepsize
            dblHeightStep = Vy0 * dblStepsize - 0.5 * dblVerticalAccel * dblStepsize * dblStepsize
            dblDistance = dblDistance + dblDistanceStep
            dblHeight = dblHeight + dblHeightStep
            TOF += dblStepsize
        End While
        ' Both values are negative here, which gives a positive fraction. For example, −2 ft over
        ' a −20 ft step takes off 0.01 s and a tenth of the last horizontal step.
        dblOvershoot = dblHeight / dblHeightStep
        ' With intCount 0 the overshoot belongs to the one-second first step.
        TOF -= dblOvershoot * If(intCount = 0, 1, dblStepsize)
        dblDistance = dblDistance - dblOvershoot * dblDistanceStep
        TOF = Math.Round(TOF, 1)
        Bombrange = Math.Round(dblDistance, 0)
    End Function

End Class
