' Turns a drag index and a gross weight into a cruise value and a Mach number by linear
' interpolation in fixed tables built inside each function. OptCruise interpolates in two
' dimensions: first between two drag-index rows of a 5-by-8 grid, then between two weight points
' of that grid, and rounds the result to the nearest 100. GetOptMach interpolates in one
' dimension, on drag index alone, and rounds to two decimals. The two functions read no class
' fields and share no state, so they can be called in any order. OptCruise takes weight in kg and
' a Double drag index, while GetOptMach takes an Integer drag index.
Partial Public Class clsPW229

    ''' <summary>
    ''' Does bilinear interpolation on a grid with drag indexes 0, 100, 200, 300 and 400 and weights
    ''' 20 to 48 thousand kg in steps of 4. An exact grid point is read straight from its row. A
    ''' point on one grid line is interpolated along that line only. Any other point is interpolated
    ''' in both directions. A drag index outside 0..400, or a weight outside 20000..48000 kg,
    ''' matches no branch, so the function returns 0 and raises no error.
    ''' </summary>
    Function OptCruise(ByVal DragIndex As Double, ByVal GrossWeight As Double) As Double
        ' Function to return cruise data in the PW229 mode based on the Gross Weight and Drag Index.
        ' Requires the drag index of the plane and the weight
        '---- in Kgs which is calculated elsewhere. !!!! NOTE that this routine expects GrossWeight in Kgs.
        '---- which is the internal unit of the plane module (as supplied by aircraft).
        ' All the calculated values as used in the plane are in Kgs.

        Dim FF0(0 To 7) As Integer
        Dim FF100(0 To 7) As Integer
        Dim FF200(0 To 7) As Integer
        Dim FF300(0 To 7) As Integer
        Dim FF400(0 To 7) As Integer

        ' Starts at 0 as every Double local does, and stays 0 when no branch below matches, which
        ' is how out-of-range inputs end up returning 0.
        Dim CruiseValue As Double

        ' In VB.NET all four names here are Double. Frac is the position within a 100-wide drag
        ' band, FracWeight is the position within a 4-thousand-kg weight band, and Temp1 and Temp2
        ' hold the drag-interpolated values at the band's lower and upper weight points.
        Dim Frac, FracWeight, Temp1, Temp2 As Double

        ' Puts the weight in thousands of kg so it can be compared with the breakpoints 20, 24,
        ' ... 48, for example 22000 kg becomes 22. The exact tests against these breakpoints use
        ' plain Double equality. Each weight from 20 to 48 still falls into exactly one branch,
        ' because the equality tests and the open intervals between them meet with no gap.
        GrossWeight = GrossWeight / 1000.0

        ' Each array is one row of the grid for the drag index in its name. Element i holds the
        ' value for a weight of 20 + 4*i thousand kg, so index 0 is 20 and index 7 is 48.
        FF0(0) = 43000 : FF0(1) = 39400 : FF0(2) = 36000 : FF0(3) = 33500 : FF0(4) = 30800 : FF0(5) = 28500 : FF0(6) = 26400 : FF0(7) = 24400
        FF100(0) = 45300 : FF100(1) = 41600 : FF100(2) = 38500 : FF100(3) = 35800 : FF100(4) = 33100 : FF100(5) = 30900 : FF100(6) = 28900 : FF100(7) = 26800
        FF200(0) = 43500 : FF200(1) = 39900 : FF200(2) = 36500 : FF200(3) = 34000 : FF200(4) = 31300 : FF200(5) = 29000 : FF200(6) = 26900 : FF200(7) = 24900
        FF300(0) = 42000 : FF300(1) = 38100 : FF300(2) = 35200 : FF300(3) = 32700 : FF300(4) = 30200 : FF300(5) = 27800 : FF300(6) = 25000 : FF300(7) = 23100
        ' Every row falls as the index rises. The FF100 row lies above FF0, and FF200, FF300 and
        ' FF400 each lie below the row before. So the interpolation rises between drag 0 and 100
        ' and falls after that, and the form a - (a - b) * f covers both directions.
        FF400(0) = 39000 : FF400(1) = 36000 : FF400(2) = 33800 : FF400(3) = 29800 : FF400(4) = 27200 : FF400(5) = 24700 : FF400(6) = 22600 : FF400(7) = 20500

        ' At drag index exactly 0 only the FF0 row is used, and the value is interpolated along
        ' weight alone. Example: 30000 kg gives 30, FracWeight = (30 - 28) / 4 = 0.5, and 36000 -
        ' (36000 - 33500) * 0.5 = 34750.
        If (DragIndex = 0) Then
            If (GrossWeight = 20) Then
                CruiseValue = FF0(0)
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                ' FracWeight is 0 at the lower breakpoint and approaches 1 just below the upper
                ' one. The next line moves that far from FF0(0) toward FF0(1).
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = FF0(0) - (FF0(0) - FF0(1)) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF0(1)
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = FF0(1) - (FF0(1) - FF0(2)) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF0(2)
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = FF0(2) - (FF0(2) - FF0(3)) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF0(3)
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = FF0(3) - (FF0(3) - FF0(4)) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF0(4)
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = FF0(4) - (FF0(4) - FF0(5)) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF0(5)
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = FF0(5) - (FF0(5) - FF0(6)) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF0(6)
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = FF0(6) - (FF0(6) - FF0(7)) * FracWeight
            ElseIf (GrossWeight = 48) Then
                ' 48 is the heaviest weight point. A heavier weight falls through every test here
                ' and leaves CruiseValue at 0.
                CruiseValue = FF0(7)
            End If

        ElseIf ((DragIndex > 0) And (DragIndex < 100)) Then
            ' Within the band from 0 to 100, Frac is the share of the way from the FF0 row to the
            ' FF100 row. The "- 0" has the same form as the 100, 200 and 300 offsets in the later
            ' bands. For example, drag 50 gives 0.5.
            Frac = (DragIndex - 0) / 100
            If (GrossWeight = 20) Then
                ' At an exact weight point only the drag direction needs interpolating, so a
                ' single row-to-row blend of the same column is enough.
                CruiseValue = FF0(0) - (FF0(0) - FF100(0)) * Frac
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                ' Worked case with drag 50 and 22000 kg. Temp1 = 43000 - (43000 - 45300) * 0.5 =
                ' 44150, Temp2 = 39400 - (39400 - 41600) * 0.5 = 40500, FracWeight = 0.5, which
                ' gives 42325 and rounds to 42300.
                Temp1 = FF0(0) - (FF0(0) - FF100(0)) * Frac
                Temp2 = FF0(1) - (FF0(1) - FF100(1)) * Frac
                FracWeight = (GrossWeight - 20) / 4
                ' The second pass blends the two drag-interpolated values along weight. For
                ' bilinear interpolation the result is the same as blending along weight first and
                ' drag second.
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF0(1) - (FF0(1) - FF100(1)) * Frac
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                Temp1 = FF0(1) - (FF0(1) - FF100(1)) * Frac
                Temp2 = FF0(2) - (FF0(2) - FF100(2)) * Frac
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF0(2) - (FF0(2) - FF100(2)) * Frac
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                Temp1 = FF0(2) - (FF0(2) - FF100(2)) * Frac
                Temp2 = FF0(3) - (FF0(3) - FF100(3)) * Frac
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF0(3) - (FF0(3) - FF100(3)) * Frac
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                Temp1 = FF0(3) - (FF0(3) - FF100(3)) * Frac
                Temp2 = FF0(4) - (FF0(4) - FF100(4)) * Frac
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF0(4) - (FF0(4) - FF100(4)) * Frac
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                Temp1 = FF0(4) - (FF0(4) - FF100(4)) * Frac
                Temp2 = FF0(5) - (FF0(5) - FF100(5)) * Frac
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF0(5) - (FF0(5) - FF100(5)) * Frac
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                Temp1 = FF0(5) - (FF0(5) - FF100(5)) * Frac
                Temp2 = FF0(6) - (FF0(6) - FF100(6)) * Frac
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF0(6) - (FF0(6) - FF100(6)) * Frac
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                Temp1 = FF0(6) - (FF0(6) - FF100(6)) * Frac
                Temp2 = FF0(7) - (FF0(7) - FF100(7)) * Frac
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 48) Then
                ' The heavy-weight end of the 0..100 band. Weights above 48 here also leave
                ' CruiseValue at 0.
                CruiseValue = FF0(7) - (FF0(7) - FF100(7)) * Frac
            End If

        ElseIf (DragIndex = 100) Then
            ' Drag index exactly 100 reads only the FF100 row, the same way the drag 0 branch
            ' reads FF0.
            If (GrossWeight = 20) Then
                CruiseValue = FF100(0)
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = FF100(0) - (FF100(0) - FF100(1)) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF100(1)
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = FF100(1) - (FF100(1) - FF100(2)) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF100(2)
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = FF100(2) - (FF100(2) - FF100(3)) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF100(3)
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = FF100(3) - (FF100(3) - FF100(4)) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF100(4)
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = FF100(4) - (FF100(4) - FF100(5)) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF100(5)
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = FF100(5) - (FF100(5) - FF100(6)) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF100(6)
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = FF100(6) - (FF100(6) - FF100(7)) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF100(7)
            End If

        ElseIf ((DragIndex > 100) And (DragIndex < 200)) Then
            ' Measures Frac from the start of the band, so drag 150 gives 0.5 and drag 199 gives
            ' 0.99. It then blends from FF100 toward FF200.
            Frac = (DragIndex - 100) / 100
            If (GrossWeight = 20) Then
                CruiseValue = FF100(0) - (FF100(0) - FF200(0)) * Frac
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                Temp1 = FF100(0) - (FF100(0) - FF200(0)) * Frac
                Temp2 = FF100(1) - (FF100(1) - FF200(1)) * Frac
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF100(1) - (FF100(1) - FF200(1)) * Frac
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                Temp1 = FF100(1) - (FF100(1) - FF200(1)) * Frac
                Temp2 = FF100(2) - (FF100(2) - FF200(2)) * Frac
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF100(2) - (FF100(2) - FF200(2)) * Frac
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                Temp1 = FF100(2) - (FF100(2) - FF200(2)) * Frac
                Temp2 = FF100(3) - (FF100(3) - FF200(3)) * Frac
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF100(3) - (FF100(3) - FF200(3)) * Frac
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                Temp1 = FF100(3) - (FF100(3) - FF200(3)) * Frac
                Temp2 = FF100(4) - (FF100(4) - FF200(4)) * Frac
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF100(4) - (FF100(4) - FF200(4)) * Frac
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                Temp1 = FF100(4) - (FF100(4) - FF200(4)) * Frac
                Temp2 = FF100(5) - (FF100(5) - FF200(5)) * Frac
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 40) Then
                ' Worked case with drag 150 and 40000 kg. 30900 - (30900 - 29000) * 0.5 = 29950.
                ' The rounding at the end makes this 30000.
                CruiseValue = FF100(5) - (FF100(5) - FF200(5)) * Frac
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                Temp1 = FF100(5) - (FF100(5) - FF200(5)) * Frac
                Temp2 = FF100(6) - (FF100(6) - FF200(6)) * Frac
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF100(6) - (FF100(6) - FF200(6)) * Frac
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                Temp1 = FF100(6) - (FF100(6) - FF200(6)) * Frac
                Temp2 = FF100(7) - (FF100(7) - FF200(7)) * Frac
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF100(7) - (FF100(7) - FF200(7)) * Frac
            End If

        ElseIf (DragIndex = 200) Then
            ' Drag index exactly 200 reads only the FF200 row.
            If (GrossWeight = 20) Then
                CruiseValue = FF200(0)
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = FF200(0) - (FF200(0) - FF200(1)) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF200(1)
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = FF200(1) - (FF200(1) - FF200(2)) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF200(2)
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = FF200(2) - (FF200(2) - FF200(3)) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF200(3)
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = FF200(3) - (FF200(3) - FF200(4)) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF200(4)
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = FF200(4) - (FF200(4) - FF200(5)) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF200(5)
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = FF200(5) - (FF200(5) - FF200(6)) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF200(6)
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = FF200(6) - (FF200(6) - FF200(7)) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF200(7)
            End If

        ElseIf ((DragIndex > 200) And (DragIndex < 300)) Then
            ' Blends from FF200 toward FF300, with Frac = (DragIndex - 200) / 100.
            Frac = (DragIndex - 200) / 100
            If (GrossWeight = 20) Then
                CruiseValue = FF200(0) - (FF200(0) - FF300(0)) * Frac
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                Temp1 = FF200(0) - (FF200(0) - FF300(0)) * Frac
                Temp2 = FF200(1) - (FF200(1) - FF300(1)) * Frac
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF200(1) - (FF200(1) - FF300(1)) * Frac
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                Temp1 = FF200(1) - (FF200(1) - FF300(1)) * Frac
                Temp2 = FF200(2) - (FF200(2) - FF300(2)) * Frac
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF200(2) - (FF200(2) - FF300(2)) * Frac
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                Temp1 = FF200(2) - (FF200(2) - FF300(2)) * Frac
                Temp2 = FF200(3) - (FF200(3) - FF300(3)) * Frac
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF200(3) - (FF200(3) - FF300(3)) * Frac
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                Temp1 = FF200(3) - (FF200(3) - FF300(3)) * Frac
                Temp2 = FF200(4) - (FF200(4) - FF300(4)) * Frac
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF200(4) - (FF200(4) - FF300(4)) * Frac
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                Temp1 = FF200(4) - (FF200(4) - FF300(4)) * Frac
                Temp2 = FF200(5) - (FF200(5) - FF300(5)) * Frac
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF200(5) - (FF200(5) - FF300(5)) * Frac
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                Temp1 = FF200(5) - (FF200(5) - FF300(5)) * Frac
                Temp2 = FF200(6) - (FF200(6) - FF300(6)) * Frac
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF200(6) - (FF200(6) - FF300(6)) * Frac
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                ' Worked case with drag 250 and 46000 kg. Temp1 = 26900 - 1900 * 0.5 = 25950,
                ' Temp2 = 24900 - 1800 * 0.5 = 24000, FracWeight = 0.5, which gives 24975 and
                ' rounds to 25000.
                Temp1 = FF200(6) - (FF200(6) - FF300(6)) * Frac
                Temp2 = FF200(7) - (FF200(7) - FF300(7)) * Frac
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF200(7) - (FF200(7) - FF300(7)) * Frac
            End If

        ElseIf (DragIndex = 300) Then
            ' Drag index exactly 300 reads only the FF300 row.
            If (GrossWeight = 20) Then
                CruiseValue = FF300(0)
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = FF300(0) - (FF300(0) - FF300(1)) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF300(1)
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = FF300(1) - (FF300(1) - FF300(2)) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF300(2)
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = FF300(2) - (FF300(2) - FF300(3)) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF300(3)
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = FF300(3) - (FF300(3) - FF300(4)) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF300(4)
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = FF300(4) - (FF300(4) - FF300(5)) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF300(5)
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = FF300(5) - (FF300(5) - FF300(6)) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF300(6)
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = FF300(6) - (FF300(6) - FF300(7)) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF300(7)
            End If

        ElseIf ((DragIndex > 300) And (DragIndex < 400)) Then
            ' Blends from FF300 toward FF400, which is the last pair of rows.
            Frac = (DragIndex - 300) / 100
            If (GrossWeight = 20) Then
                ' Worked case with drag 350 at 20000 kg. 42000 - (42000 - 39000) * 0.5 = 40500,
                ' which is already a multiple of 100.
                CruiseValue = FF300(0) - (FF300(0) - FF400(0)) * Frac
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                Temp1 = FF300(0) - (FF300(0) - FF400(0)) * Frac
                Temp2 = FF300(1) - (FF300(1) - FF400(1)) * Frac
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF300(1) - (FF300(1) - FF400(1)) * Frac
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                Temp1 = FF300(1) - (FF300(1) - FF400(1)) * Frac
                Temp2 = FF300(2) - (FF300(2) - FF400(2)) * Frac
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF300(2) - (FF300(2) - FF400(2)) * Frac
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                Temp1 = FF300(2) - (FF300(2) - FF400(2)) * Frac
                Temp2 = FF300(3) - (FF300(3) - FF400(3)) * Frac
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF300(3) - (FF300(3) - FF400(3)) * Frac
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                Temp1 = FF300(3) - (FF300(3) - FF400(3)) * Frac
                Temp2 = FF300(4) - (FF300(4) - FF400(4)) * Frac
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF300(4) - (FF300(4) - FF400(4)) * Frac
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                Temp1 = FF300(4) - (FF300(4) - FF400(4)) * Frac
                Temp2 = FF300(5) - (FF300(5) - FF400(5)) * Frac
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF300(5) - (FF300(5) - FF400(5)) * Frac
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                Temp1 = FF300(5) - (FF300(5) - FF400(5)) * Frac
                Temp2 = FF300(6) - (FF300(6) - FF400(6)) * Frac
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF300(6) - (FF300(6) - FF400(6)) * Frac
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                Temp1 = FF300(6) - (FF300(6) - FF400(6)) * Frac
                Temp2 = FF300(7) - (FF300(7) - FF400(7)) * Frac
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = Temp1 - (Temp1 - Temp2) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF300(7) - (FF300(7) - FF400(7)) * Frac
            End If

        ElseIf (DragIndex = 400) Then
            ' 400 is the highest drag index in the grid. Larger values match no branch, so the
            ' function returns 0.
            If (GrossWeight = 20) Then
                CruiseValue = FF400(0)
            ElseIf ((GrossWeight > 20) And (GrossWeight < 24)) Then
                FracWeight = (GrossWeight - 20) / 4
                CruiseValue = FF400(0) - (FF400(0) - FF400(1)) * FracWeight
            ElseIf (GrossWeight = 24) Then
                CruiseValue = FF400(1)
            ElseIf ((GrossWeight > 24) And (GrossWeight < 28)) Then
                FracWeight = (GrossWeight - 24) / 4
                CruiseValue = FF400(1) - (FF400(1) - FF400(2)) * FracWeight
            ElseIf (GrossWeight = 28) Then
                CruiseValue = FF400(2)
            ElseIf ((GrossWeight > 28) And (GrossWeight < 32)) Then
                FracWeight = (GrossWeight - 28) / 4
                CruiseValue = FF400(2) - (FF400(2) - FF400(3)) * FracWeight
            ElseIf (GrossWeight = 32) Then
                CruiseValue = FF400(3)
            ElseIf ((GrossWeight > 32) And (GrossWeight < 36)) Then
                FracWeight = (GrossWeight - 32) / 4
                CruiseValue = FF400(3) - (FF400(3) - FF400(4)) * FracWeight
            ElseIf (GrossWeight = 36) Then
                CruiseValue = FF400(4)
            ElseIf ((GrossWeight > 36) And (GrossWeight < 40)) Then
                FracWeight = (GrossWeight - 36) / 4
                CruiseValue = FF400(4) - (FF400(4) - FF400(5)) * FracWeight
            ElseIf (GrossWeight = 40) Then
                CruiseValue = FF400(5)
            ElseIf ((GrossWeight > 40) And (GrossWeight < 44)) Then
                FracWeight = (GrossWeight - 40) / 4
                CruiseValue = FF400(5) - (FF400(5) - FF400(6)) * FracWeight
            ElseIf (GrossWeight = 44) Then
                CruiseValue = FF400(6)
            ElseIf ((GrossWeight > 44) And (GrossWeight < 48)) Then
                FracWeight = (GrossWeight - 44) / 4
                CruiseValue = FF400(6) - (FF400(6) - FF400(7)) * FracWeight
            ElseIf (GrossWeight = 48) Then
                CruiseValue = FF400(7)
            End If
        End If

        ' Despite its name, this holds the rounding step of 100, not a count of decimal places.
        Dim DecimalPlace As Integer

        'Return rounded to nearest 100
        DecimalPlace = 100
        ' Divides by 100, rounds to a whole number, and multiplies back. Math.Round(Double) rounds
        ' halves to the even neighbour, so 34750 gives 347.5, then 348, then 34800, while 42325
        ' gives 42300. An unmatched input stays 0.
        OptCruise = Math.Round(CruiseValue / DecimalPlace) * DecimalPlace

        ' Returns the same value that was just assigned to the function name.
        Return OptCruise

    End Function
    ''' <summary>
    ''' Gives a Mach number that depends only on the drag index, by linear interpolation between
    ''' points spaced 50 apart. The points are 0, 50 and 100 at 0.84, then 150 at 0.82, 200 and 250
    ''' at 0.80, 300 at 0.75, 350 at 0.71 and 400 at 0.68. A negative drag index, or one above 400,
    ''' reaches the Else branch and gets 0.68.
    ''' </summary>
    Public Function GetOptMach(DragIndex As Integer) As Double
        ' Temp2 holds the slope of the current band, in Mach per drag unit, and Temp1 holds the
        ' interpolated Mach before rounding.
        Dim Temp2 As Double
        Dim Temp1 As Double
        ' Value1 and Value2 are the drag indexes at the ends of the current band.
        Dim Value1 As Integer
        Dim Value2 As Integer
        ' Despite their names, Weight1 and Weight2 hold the Mach values at Value1 and Value2, not
        ' weights.
        Dim Weight1 As Double
        Dim Weight2 As Double

        ' Exact breakpoints are assigned directly. Each open interval between them runs the same
        ' three-step slope calculation.
        If (DragIndex = 0) Then
            Temp1 = 0.84
        ElseIf ((DragIndex > 0) And (DragIndex < 50)) Then
            Value1 = 0
            Value2 = 50
            ' Both ends are 0.84, so the slope is 0 and every drag index from 1 to 49 gives 0.84.
            Weight1 = 0.84
            Weight2 = 0.84

            ' Temp2 first holds the Mach drop across the band. Dividing by the Integer band width
            ' of 50 turns it into a Double slope.
            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            ' Steps down from the band's lower-end Mach by the slope times the distance from
            ' Value1.
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf (DragIndex = 50) Then
            Temp1 = 0.84
        ElseIf ((DragIndex > 50) And (DragIndex < 100)) Then
            Value1 = 50
            Value2 = 100
            Weight1 = 0.84
            Weight2 = 0.84

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf ((DragIndex = 100)) Then
            Temp1 = 0.84
        ElseIf ((DragIndex > 100) And (DragIndex < 150)) Then
            ' Worked case with drag 120. The slope is (0.84 - 0.82) / 50 = 0.0004, and 0.84 -
            ' 0.0004 * 20 = 0.832, which rounds to 0.83.
            Value1 = 100
            Value2 = 150
            Weight1 = 0.84
            Weight2 = 0.82

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf (DragIndex = 150) Then
            Temp1 = 0.82
        ElseIf ((DragIndex > 150) And (DragIndex < 200)) Then
            Value1 = 150
            Value2 = 200
            Weight1 = 0.82
            Weight2 = 0.8

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf (DragIndex = 200) Then
            Temp1 = 0.8
        ElseIf ((DragIndex > 200) And (DragIndex < 250)) Then
            Value1 = 200
            Value2 = 250
            ' Both ends are 0.8, so drag indexes 201 to 249 all give 0.8.
            Weight1 = 0.8
            Weight2 = 0.8

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf ((DragIndex = 250)) Then
            Temp1 = 0.8
        ElseIf ((DragIndex > 250) And (DragIndex < 300)) Then
            ' Worked case with drag 260. The slope is 0.05 / 50 = 0.001, and 0.8 - 0.001 * 10 =
            ' 0.79.
            Value1 = 250
            Value2 = 300
            Weight1 = 0.8
            Weight2 = 0.75

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf ((DragIndex = 300)) Then
            Temp1 = 0.75
        ElseIf ((DragIndex > 300) And (DragIndex < 350)) Then
            ' Worked case with drag 325. The slope is 0.04 / 50 = 0.0008, and 0.75 - 0.0008 * 25 =
            ' 0.73.
            Value1 = 300
            Value2 = 350
            Weight1 = 0.75
            Weight2 = 0.71

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf ((DragIndex = 350)) Then
            Temp1 = 0.71
        ElseIf ((DragIndex > 350) And (DragIndex < 400)) Then
            ' Worked case with drag 360. The slope is 0.03 / 50 = 0.0006, and 0.71 - 0.006 =
            ' 0.704, which rounds to 0.7.
            Value1 = 350
            Value2 = 400
            Weight1 = 0.71
            Weight2 = 0.68

            Temp2 = Weight1 - Weight2
            Temp2 = Temp2 / (Value2 - Value1)
            Temp1 = Weight1 - (Temp2 * (DragIndex - Value1))
        ElseIf ((DragIndex = 400)) Then
            Temp1 = 0.68
        Else
            ' Reached by drag indexes above 400 and by negative ones. Both are held at the 400
            ' value rather than extrapolated.
            Temp1 = 0.68
        End If

        ' Rounds to two decimals with halves going to the even neighbour, the Math.Round default.
        ' This also removes floating-point noise left by the slope arithmetic, such as 0.7899999
        ' becoming 0.79.
        GetOptMach = Math.Round(Temp1, 2)
    End Function

End Class
