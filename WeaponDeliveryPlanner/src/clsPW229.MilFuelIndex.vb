Partial Public Class clsPW229

    ''' <summary>
    ''' Returns a fuel value for military power from a table with one row per 5000 ft of cruise
    ''' altitude, from 0 to 45000 ft. Each row has 15 weight columns covering 20 to 48 thousand lbs
    ''' in 2000 lb steps. The method interpolates linearly between the two altitude rows around
    ''' CruiseAlt and between the two weight columns around GrossWeight.
    ''' </summary>
    Public Function MilFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        ' Converts Gross Weight (lbs) to 1000's of lbs
        GrossWeight = CInt(GrossWeight / 1000)

        ' All ten names share the trailing "As Double", so each one is a Double array. The number
        ' in each name is the row altitude in thousands of feet. The altitude branches below pick
        ' adjacent pairs of these rows, so adding a row means adding a new band branch and a new
        ' exact-altitude branch.
        Dim MilFuel0_array(), MilFuel5_array(), MilFuel10_array(), MilFuel15_array(), MilFuel20_array(), MilFuel25_array(), MilFuel30_array(), MilFuel35_array(), MilFuel40_array(), MilFuel45_array() As Double

        ' Initialize these variables
        ReDim MilFuel0_array(14)
        ' ReDim with an upper bound of 14 gives 15 elements, 0 through 14. Index i holds the value
        ' for a weight of 20 + 2*i thousand lbs: index 0 is 20, index 5 is 30, and index 14 is 48.
        ' Every weight branch below hard-codes this mapping, so the bound and the 20 / 2 spacing
        ' must change together.
        ReDim MilFuel5_array(14)
        ' ReDim on these local arrays allocates new storage every time MilFuelIndex runs, so the
        ' whole table is rebuilt and refilled on each call and nothing carries over from one call
        ' to the next. A caller that invokes the method in a loop repeats all 150 element
        ' assignments on every pass.
        ReDim MilFuel10_array(14)
        ReDim MilFuel15_array(14)
        ReDim MilFuel20_array(14)
        ReDim MilFuel25_array(14)
        ReDim MilFuel30_array(14)
        ReDim MilFuel35_array(14)
        ReDim MilFuel40_array(14)
        ' After the last ReDim every slot of all ten rows holds the Double default 0.0. The
        ' assignments that follow must therefore fill each index from 0 to 14 of every row except
        ' the 0 ft row; a slot skipped by mistake would quietly read as zero rather than raise an
        ' error.
        ReDim MilFuel45_array(14)

        ' The 0 ft row is all zeros. In the 0 to 5000 ft band, the result therefore grows in
        ' proportion to altitude, from zero up to the 5000 ft row. For example, 2500 ft at weight
        ' 20 gives 0 + (0.59 - 0) * 0.5 = 0.295.
        MilFuel0_array(0) = 0.0
        ' ReDim already left these slots at 0.0, and the explicit assignments keep that value.
        ' Only the band above 0 and below 5000 ft reads this row, as its lower row. The CruiseAlt
        ' = 0 branch returns 0.0 without touching the array at all.
        MilFuel0_array(1) = 0.0
        MilFuel0_array(2) = 0.0
        MilFuel0_array(3) = 0.0
        MilFuel0_array(4) = 0.0
        MilFuel0_array(5) = 0.0
        MilFuel0_array(6) = 0.0
        MilFuel0_array(7) = 0.0
        MilFuel0_array(8) = 0.0
        MilFuel0_array(9) = 0.0
        MilFuel0_array(10) = 0.0
        MilFuel0_array(11) = 0.0
        MilFuel0_array(12) = 0.0
        MilFuel0_array(13) = 0.0
        MilFuel0_array(14) = 0.0

        ' Values in each row increase with weight, and rows increase with altitude. Because of
        ' this, every interpolated result lies between the four table values around it.
        MilFuel5_array(0) = 0.59
        ' The 5000 ft row is read by three blocks: as the upper row for altitudes above 0 and
        ' below 5000, directly at exactly 5000 ft, and as the lower row for altitudes above 5000
        ' and below 10000. Changing a value here shifts results in all three altitude ranges at
        ' that weight.
        MilFuel5_array(1) = 0.68
        MilFuel5_array(2) = 0.71
        MilFuel5_array(3) = 0.79
        MilFuel5_array(4) = 0.81
        ' Index 5 is weight 30, the centre of the 20 to 48 column range. At exactly 5000 ft a
        ' rounded weight of 30 reads 0.9 directly, and at 7000 ft (F = 0.4) the next band gives
        ' 0.9 + (1.82 - 0.9) * 0.4 = 1.268.
        MilFuel5_array(5) = 0.9
        MilFuel5_array(6) = 0.94
        MilFuel5_array(7) = 1.05
        ' The steps along this row are uneven, for example 0.94 to 1.05 between weights 32 and 34
        ' but only 1.05 to 1.09 between 34 and 36. An in-between weight only ever uses the
        ' midpoint of its own two neighbouring columns, never a trend across wider spans.
        MilFuel5_array(8) = 1.09
        MilFuel5_array(9) = 1.19
        MilFuel5_array(10) = 1.24
        MilFuel5_array(11) = 1.35
        MilFuel5_array(12) = 1.39
        MilFuel5_array(13) = 1.48
        ' Index 14, weight 48, is the heaviest column. At exactly 5000 ft a rounded weight of 48
        ' reads 1.54 directly, and at 2500 ft the bottom band gives 0 + (1.54 - 0) * 0.5 = 0.77.
        MilFuel5_array(14) = 1.54

        ' The 10000 ft row is the upper row for the band from 5000 to 10000 ft, the row read
        ' directly at exactly 10000 ft, and the lower row for the band from 10000 to 15000 ft.
        ' Index 0 pairs with weight 20, so 1.2 is the result for weight 20 at exactly 10000 ft.
        MilFuel10_array(0) = 1.2
        MilFuel10_array(1) = 1.3
        MilFuel10_array(2) = 1.45
        MilFuel10_array(3) = 1.58
        MilFuel10_array(4) = 1.7
        MilFuel10_array(5) = 1.82
        MilFuel10_array(6) = 1.95
        ' Weight 34 is index 7. At 7500 ft this entry combines with the 5000 ft entry 1.05 as 1.05
        ' + (2.1 - 1.05) * 0.5 = 1.575.
        MilFuel10_array(7) = 2.1
        MilFuel10_array(8) = 2.25
        MilFuel10_array(9) = 2.39
        MilFuel10_array(10) = 2.5
        MilFuel10_array(11) = 2.65
        MilFuel10_array(12) = 2.8
        MilFuel10_array(13) = 2.95
        ' Weight 48 reads 3.1 here against 1.54 at 5000 ft, a difference of 1.56 across that band.
        ' At 6000 ft (F = 0.2) the result is 1.54 + 1.56 * 0.2 = 1.852.
        MilFuel10_array(14) = 3.1

        ' The 15000 ft row is the upper row for the 10000 to 15000 ft band, the direct row at
        ' exactly 15000 ft, and the lower row for the 15000 to 20000 ft band. At weight 20 and
        ' 14000 ft (F = 0.8) the band below gives 1.2 + (1.79 - 1.2) * 0.8 = 1.672.
        MilFuel15_array(0) = 1.79
        MilFuel15_array(1) = 1.9
        MilFuel15_array(2) = 2.1
        MilFuel15_array(3) = 2.3
        MilFuel15_array(4) = 2.5
        MilFuel15_array(5) = 2.65
        ' Weight 32 is index 6 and reads 2.9 at exactly 15000 ft. At 17500 ft the band above gives
        ' 2.9 + (3.6 - 2.9) * 0.5 = 3.25.
        MilFuel15_array(6) = 2.9
        MilFuel15_array(7) = 3.08
        MilFuel15_array(8) = 3.3
        MilFuel15_array(9) = 3.5
        MilFuel15_array(10) = 3.7
        MilFuel15_array(11) = 3.92
        MilFuel15_array(12) = 4.15
        MilFuel15_array(13) = 4.4
        ' Weight 48 is the last column. A gross weight of 48500 lbs still lands here because CInt
        ' rounds 48.5 to the even value 48, but 49500 lbs rounds to 50, which no branch at any
        ' altitude handles, so the method returns 0.0 for it.
        MilFuel15_array(14) = 4.6

        ' The 20000 ft row is the upper row for the 15000 to 20000 ft band, the direct row at
        ' exactly 20000 ft, and the lower row for the 20000 to 25000 ft band.
        MilFuel20_array(0) = 2.2
        MilFuel20_array(1) = 2.41
        MilFuel20_array(2) = 2.65
        MilFuel20_array(3) = 2.9
        MilFuel20_array(4) = 3.1
        ' Weight 30 is index 5 and reads 3.39 at exactly 20000 ft. At 21000 ft (F = 0.2) the band
        ' above gives 3.39 + (4.08 - 3.39) * 0.2 = 3.528.
        MilFuel20_array(5) = 3.39
        MilFuel20_array(6) = 3.6
        MilFuel20_array(7) = 3.85
        MilFuel20_array(8) = 4.1
        MilFuel20_array(9) = 4.4
        MilFuel20_array(10) = 4.7
        MilFuel20_array(11) = 4.95
        MilFuel20_array(12) = 5.3
        MilFuel20_array(13) = 5.58
        MilFuel20_array(14) = 5.9

        ' The 25000 ft row is the upper row for the 20000 to 25000 ft band, the direct row at
        ' exactly 25000 ft, and the lower row for the 25000 to 30000 ft band. At weight 20 and
        ' 24000 ft (F = 0.8) the band below gives 2.2 + (2.65 - 2.2) * 0.8 = 2.56.
        MilFuel25_array(0) = 2.65
        MilFuel25_array(1) = 2.9
        MilFuel25_array(2) = 3.2
        MilFuel25_array(3) = 3.48
        MilFuel25_array(4) = 3.8
        MilFuel25_array(5) = 4.08
        ' Weight 32 is index 6. A rounded weight of 33 at exactly 25000 ft sits between this entry
        ' and index 7, giving 4.4 - (4.4 - 4.7) * 0.5 = 4.55.
        MilFuel25_array(6) = 4.4
        MilFuel25_array(7) = 4.7
        MilFuel25_array(8) = 5.05
        MilFuel25_array(9) = 5.38
        MilFuel25_array(10) = 5.7
        MilFuel25_array(11) = 6.1
        MilFuel25_array(12) = 6.5
        MilFuel25_array(13) = 6.9
        ' Index 14 is weight 48. At 28000 ft (F = 0.6) the band above gives 7.3 + (9.4 - 7.3) *
        ' 0.6 = 8.56.
        MilFuel25_array(14) = 7.3

        ' The 30000 ft row is the upper row for the 25000 to 30000 ft band, the direct row at
        ' exactly 30000 ft, and the lower row for the 30000 to 35000 ft band. Weight 20 reads 3.1
        ' at exactly 30000 ft.
        MilFuel30_array(0) = 3.1
        MilFuel30_array(1) = 3.41
        MilFuel30_array(2) = 3.75
        MilFuel30_array(3) = 4.1
        MilFuel30_array(4) = 4.45
        ' Weight 30 is index 5. At 32500 ft the band above gives 4.82 + (5.7 - 4.82) * 0.5 = 5.26.
        MilFuel30_array(5) = 4.82
        MilFuel30_array(6) = 5.2
        MilFuel30_array(7) = 5.62
        MilFuel30_array(8) = 6.1
        MilFuel30_array(9) = 6.5
        ' Weight 40 is index 10 and reads 7.0 at exactly 30000 ft. A rounded weight of 41 at that
        ' altitude gives 7.0 - (7.0 - 7.5) * 0.5 = 7.25.
        MilFuel30_array(10) = 7.0
        MilFuel30_array(11) = 7.5
        MilFuel30_array(12) = 8.1
        MilFuel30_array(13) = 8.7
        ' At weight 48 this row's 9.4 and the 35000 ft row's 11.6 differ by 2.2, so at 31000 ft (F
        ' = 0.2) the result is 9.4 + 2.2 * 0.2 = 9.84.
        MilFuel30_array(14) = 9.4

        ' Indexes 12, 13 and 14 (weights 44, 46 and 48) are all 11.6. At 35000 ft, any weight from
        ' 44 to 48 gives 11.6, and weight 45 also gives 11.6.
        MilFuel35_array(0) = 3.6
        ' The 35000 ft row is the upper row for the 30000 to 35000 ft band, the direct row at
        ' exactly 35000 ft, and the lower row for the 35000 to 40000 ft band. Weight 22, index 1,
        ' reads 3.95 here.
        MilFuel35_array(1) = 3.95
        MilFuel35_array(2) = 4.35
        MilFuel35_array(3) = 4.8
        MilFuel35_array(4) = 5.25
        MilFuel35_array(5) = 5.7
        MilFuel35_array(6) = 6.25
        MilFuel35_array(7) = 6.8
        MilFuel35_array(8) = 7.4
        MilFuel35_array(9) = 8.12
        MilFuel35_array(10) = 9.0
        ' From weight 42 (10.05) to weight 44 (11.6) this row rises by 1.55, its largest step,
        ' before the flat run. The flat run begins at index 12, not index 11, so weight 43 still
        ' falls on a sloped span.
        MilFuel35_array(11) = 10.05
        MilFuel35_array(12) = 11.6
        MilFuel35_array(13) = 11.6
        MilFuel35_array(14) = 11.6

        ' From index 9 (weight 38) to index 14 (weight 48), every entry is 12.3. At 40000 ft, any
        ' weight from 38 up gives a flat 12.3.
        MilFuel40_array(0) = 4.15
        ' The 40000 ft row is the upper row for the 35000 to 40000 ft band, the direct row at
        ' exactly 40000 ft, and the lower row for the 40000 to 45000 ft band. At weight 20 and
        ' 38000 ft (F = 0.6) the band below gives 3.6 + (4.15 - 3.6) * 0.6 = 3.93.
        MilFuel40_array(1) = 4.62
        MilFuel40_array(2) = 5.2
        MilFuel40_array(3) = 5.72
        MilFuel40_array(4) = 6.4
        MilFuel40_array(5) = 7.12
        MilFuel40_array(6) = 8.1
        ' Weight 34 is index 7. A rounded weight of 35 at exactly 40000 ft falls between 9.42 and
        ' 10.9, giving 9.42 - (9.42 - 10.9) * 0.5 = 10.16.
        MilFuel40_array(7) = 9.42
        MilFuel40_array(8) = 10.9
        MilFuel40_array(9) = 12.3
        MilFuel40_array(10) = 12.3
        MilFuel40_array(11) = 12.3
        ' At weight 44 the 35000 ft row holds 11.6 and this row 12.3, so every altitude between
        ' them at that weight yields a value from 11.6 to 12.3. For example, 37500 ft gives 11.6 +
        ' 0.7 * 0.5 = 11.95.
        MilFuel40_array(12) = 12.3
        MilFuel40_array(13) = 12.3
        MilFuel40_array(14) = 12.3

        ' From index 6 (weight 32) to index 14 (weight 48), every entry is 13.0. At 45000 ft and
        ' above, any weight from 32 up gives a flat 13.0.
        MilFuel45_array(0) = 4.9
        ' The 45000 ft row is the upper row for the 40000 to 45000 ft band, the direct row at
        ' exactly 45000 ft, and the only row used for every altitude above 45000 ft. Weight 20
        ' reads 4.9 at and above 45000 ft.
        MilFuel45_array(1) = 5.6
        MilFuel45_array(2) = 6.5
        MilFuel45_array(3) = 7.6
        ' Weight 28 is index 4 and reads 9.2 here. At 42500 ft the band below gives 6.4 + (9.2 -
        ' 6.4) * 0.5 = 7.8.
        MilFuel45_array(4) = 9.2
        ' A rounded weight of 29 at exactly 45000 ft falls between 9.2 and this entry, giving 9.2
        ' - (9.2 - 11.0) * 0.5 = 10.1.
        MilFuel45_array(5) = 11.0
        MilFuel45_array(6) = 13.0
        MilFuel45_array(7) = 13.0
        MilFuel45_array(8) = 13.0
        MilFuel45_array(9) = 13.0
        MilFuel45_array(10) = 13.0
        MilFuel45_array(11) = 13.0
        MilFuel45_array(12) = 13.0
        MilFuel45_array(13) = 13.0
        ' At weight 48 the 40000 ft row holds 12.3 and this row 13.0. At 44000 ft (F = 0.8) the
        ' result is 12.3 + 0.7 * 0.8 = 12.86.
        MilFuel45_array(14) = 13.0

        ' Zero altitude is tested first and returns 0.0 whatever the weight, even a weight outside
        ' 20 to 48. Without this test, CruiseAlt = 0 would match no branch and still return 0.0,
        ' but only by falling through.
        If CruiseAlt = 0 Then

            ' A negative CruiseAlt fails this test and every test below it, since each later range
            ' starts above 0 and the last one needs CruiseAlt > 45000. Such a value also leaves
            ' MilFuelIndex at its Double default of 0.0.
            MilFuelIndex = 0.0

        ElseIf (CruiseAlt > 0 And CruiseAlt < 5000) Then
            ' Each band declares its own F. VB scopes a Dim inside an If block to that block, so
            ' the repeated declarations do not clash.
            Dim F As Double
            ' CruiseAlt is an Integer, but "/" always divides in floating point, so F keeps its
            ' fraction. For example, 1250 ft gives F = 0.25 rather than 0.
            F = (CruiseAlt - 0) / 5000
            ' At an exact weight column, only altitude is interpolated: lower row + (upper row -
            ' lower row) * F. Here the lower row is all zeros, so this reduces to
            ' MilFuel5_array(0) * F. For example, 4000 ft gives 0.59 * 0.8 = 0.472.
            If GrossWeight = 20 Then
                ' MilFuelIndex is the function's return variable. Assigning it does not leave the
                ' function; control runs on past End If to End Function. Each branch chain assigns
                ' it at most once, so the value set here is the one returned.
                MilFuelIndex = MilFuel0_array(0) + (MilFuel5_array(0) - MilFuel0_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ' The arguments passed are the lighter column's weight (20), the column spacing
                ' (2), the rounded weight, then four table values. Those four are the lower row
                ' and upper row at the lighter column, followed by the lower row and upper row at
                ' the heavier column, and finally the altitude fraction F. Every Interpolate call
                ' below keeps this argument order.
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel0_array(0), MilFuel5_array(0), MilFuel0_array(1), MilFuel5_array(1), F)
            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 1000 ft: F = 0.2, so the result is 0 + (0.68 - 0) * 0.2 = 0.136.
                MilFuelIndex = MilFuel0_array(1) + (MilFuel5_array(1) - MilFuel0_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' GrossWeight is a whole number here, because the earlier CInt(GrossWeight / 1000)
                ' rounds it. CInt sends a .5 to the nearest even value, so 22500 lbs becomes 22
                ' and 23500 lbs becomes 24. Only inputs from 22501 to 23499 lbs arrive at this
                ' call, as the value 23.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel0_array(1), MilFuel5_array(1), MilFuel0_array(2), MilFuel5_array(2), F)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 4500 ft: F = 0.9, giving 0.71 * 0.9 = 0.639.
                MilFuelIndex = MilFuel0_array(2) + (MilFuel5_array(2) - MilFuel0_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                ' Only a rounded weight of 25 reaches this call. Its corners are 0 and 0.71 at
                ' weight 24, then 0 and 0.79 at weight 26, so both lower-row values passed are
                ' zero.
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel0_array(2), MilFuel5_array(2), MilFuel0_array(3), MilFuel5_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel0_array(3) + (MilFuel5_array(3) - MilFuel0_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel0_array(3), MilFuel5_array(3), MilFuel0_array(4), MilFuel5_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel0_array(4) + (MilFuel5_array(4) - MilFuel0_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel0_array(4), MilFuel5_array(4), MilFuel0_array(5), MilFuel5_array(5), F)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 3000 ft: F = 0.6, giving 0.9 * 0.6 = 0.54.
                MilFuelIndex = MilFuel0_array(5) + (MilFuel5_array(5) - MilFuel0_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel0_array(5), MilFuel5_array(5), MilFuel0_array(6), MilFuel5_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel0_array(6) + (MilFuel5_array(6) - MilFuel0_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                ' The corners passed for weight 33 are 0 and 0.94 at weight 32, then 0 and 1.05 at
                ' weight 34.
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel0_array(6), MilFuel5_array(6), MilFuel0_array(7), MilFuel5_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel0_array(7) + (MilFuel5_array(7) - MilFuel0_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel0_array(7), MilFuel5_array(7), MilFuel0_array(8), MilFuel5_array(8), F)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 2000 ft: F = 0.4, giving 1.09 * 0.4 = 0.436.
                MilFuelIndex = MilFuel0_array(8) + (MilFuel5_array(8) - MilFuel0_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel0_array(8), MilFuel5_array(8), MilFuel0_array(9), MilFuel5_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel0_array(9) + (MilFuel5_array(9) - MilFuel0_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel0_array(9), MilFuel5_array(9), MilFuel0_array(10), MilFuel5_array(10), F)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 500 ft: F = 0.1, giving 1.24 * 0.1 = 0.124. Very low altitudes
                ' therefore give results close to zero whatever the weight.
                MilFuelIndex = MilFuel0_array(10) + (MilFuel5_array(10) - MilFuel0_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel0_array(10), MilFuel5_array(10), MilFuel0_array(11), MilFuel5_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel0_array(11) + (MilFuel5_array(11) - MilFuel0_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                ' The corners passed for weight 43 are 0 and 1.35 at weight 42, then 0 and 1.39 at
                ' weight 44.
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel0_array(11), MilFuel5_array(11), MilFuel0_array(12), MilFuel5_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel0_array(12) + (MilFuel5_array(12) - MilFuel0_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel0_array(12), MilFuel5_array(12), MilFuel0_array(13), MilFuel5_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel0_array(13) + (MilFuel5_array(13) - MilFuel0_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                ' Weight 47 is the last in-between weight. The corners passed are 0 and 1.48 at
                ' weight 46, then 0 and 1.54 at weight 48.
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel0_array(13), MilFuel5_array(13), MilFuel0_array(14), MilFuel5_array(14), F)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 is the last column, index 14. Any rounded weight above 48 skips every
                ' branch and leaves the result at 0.0.
                MilFuelIndex = MilFuel0_array(14) + (MilFuel5_array(14) - MilFuel0_array(14)) * F
            End If
        ElseIf (CruiseAlt = 5000) Then
            ' At exactly 5000 ft, no altitude interpolation is needed. The 5000 ft row is read
            ' directly at exact weight columns, and interpolated only along weight in between.
            If GrossWeight = 20 Then
                ' At exactly 5000 ft and weight 20 the row is read with no arithmetic, giving
                ' 0.59. The band below reaches 0.59 as F nears 1, and the band above starts from
                ' 0.59 as F nears 0, so results join without a jump at 5000 ft.
                MilFuelIndex = MilFuel5_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ' n is the fraction of the way from the lighter column to the heavier one. With
                ' integer weights, n is always 0.5 here.
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' a - (a - b) * n is the same as a + (b - a) * n. For weight 21, this gives 0.59 -
                ' (0.59 - 0.68) * 0.5 = 0.635.
                MilFuelIndex = MilFuel5_array(0) - (MilFuel5_array(0) - MilFuel5_array(1)) * n
            ElseIf GrossWeight = 22 Then
                ' Weight 22 reads 0.68 here, the same value that weight 22 in the band below
                ' approaches as CruiseAlt nears 5000.
                MilFuelIndex = MilFuel5_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' n is declared again in each ElseIf arm. Each arm is its own block in VB, so the
                ' repeated Dim does not clash with the n in other arms.
                Dim n As Double
                ' For the only weight that arrives here, 23, n = (23 - 22) / 2.0 = 0.5. An n of 0
                ' or 1 would reproduce the exact-column reads for weights 22 and 24, which is why
                ' those weights have their own arms.
                n = (GrossWeight - 22) / 2.0#
                ' Result for weight 23: 0.68 - (0.68 - 0.71) * 0.5 = 0.695.
                MilFuelIndex = MilFuel5_array(1) - (MilFuel5_array(1) - MilFuel5_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel5_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                ' Result for weight 25: 0.71 - (0.71 - 0.79) * 0.5 = 0.75.
                MilFuelIndex = MilFuel5_array(2) - (MilFuel5_array(2) - MilFuel5_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel5_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                ' Result for weight 27: 0.79 - (0.79 - 0.81) * 0.5 = 0.8.
                MilFuelIndex = MilFuel5_array(3) - (MilFuel5_array(3) - MilFuel5_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel5_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 0.81 - (0.81 - 0.9) * 0.5 = 0.855.
                MilFuelIndex = MilFuel5_array(4) - (MilFuel5_array(4) - MilFuel5_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel5_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                ' Result for weight 31: 0.9 - (0.9 - 0.94) * 0.5 = 0.92.
                MilFuelIndex = MilFuel5_array(5) - (MilFuel5_array(5) - MilFuel5_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel5_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                ' Result for weight 33: 0.94 - (0.94 - 1.05) * 0.5 = 0.995.
                MilFuelIndex = MilFuel5_array(6) - (MilFuel5_array(6) - MilFuel5_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel5_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel5_array(7) - (MilFuel5_array(7) - MilFuel5_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel5_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                ' Result for weight 37: 1.09 - (1.09 - 1.19) * 0.5 = 1.14.
                MilFuelIndex = MilFuel5_array(8) - (MilFuel5_array(8) - MilFuel5_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel5_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel5_array(9) - (MilFuel5_array(9) - MilFuel5_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel5_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                ' Result for weight 41: 1.24 - (1.24 - 1.35) * 0.5 = 1.295.
                MilFuelIndex = MilFuel5_array(10) - (MilFuel5_array(10) - MilFuel5_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel5_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel5_array(11) - (MilFuel5_array(11) - MilFuel5_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel5_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                ' Result for weight 45: 1.39 - (1.39 - 1.48) * 0.5 = 1.435.
                MilFuelIndex = MilFuel5_array(12) - (MilFuel5_array(12) - MilFuel5_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel5_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel5_array(13) - (MilFuel5_array(13) - MilFuel5_array(14)) * n
            ElseIf GrossWeight = 48 Then
                ' Weight 48 reads 1.54. As in every block, a rounded weight above 48 or below 20
                ' matches no arm and leaves the result at 0.0.
                MilFuelIndex = MilFuel5_array(14)
            End If
        ElseIf (CruiseAlt > 5000 And CruiseAlt < 10000) Then
            ' Between the 5000 ft and 10000 ft rows. For example, 7500 ft gives F = 0.5, and at
            ' weight 20 the result is 0.59 + (1.2 - 0.59) * 0.5 = 0.895.
            Dim F As Double
            ' The endpoints 5000 and 10000 have their own exact blocks, so F here lies strictly
            ' between 0 and 1. For example, 5001 ft gives F = 0.0002 and 9999 ft gives F = 0.9998.
            F = (CruiseAlt - 5000) / 5000
            ' A gross weight of 19499 lbs rounds to 19 and matches no arm, so the result stays
            ' 0.0. A gross weight of 19500 lbs rounds to the even value 20 and is handled here.
            If GrossWeight = 20 Then
                ' Weight 20 at 8000 ft: F = 0.6, giving 0.59 + (1.2 - 0.59) * 0.6 = 0.956.
                MilFuelIndex = MilFuel5_array(0) + (MilFuel10_array(0) - MilFuel5_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ' Same argument order as the other Interpolate calls, with the 5000 ft row as the
                ' lower row and the 10000 ft row as the upper row.
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel5_array(0), MilFuel10_array(0), MilFuel5_array(1), MilFuel10_array(1), F)
            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 9000 ft: F = 0.8, giving 0.68 + (1.3 - 0.68) * 0.8 = 1.176.
                MilFuelIndex = MilFuel5_array(1) + (MilFuel10_array(1) - MilFuel5_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 0.68 and 1.3 at weight 22, then 0.71 and
                ' 1.45 at weight 24. F is the same value the exact-column arms use.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel5_array(1), MilFuel10_array(1), MilFuel5_array(2), MilFuel10_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel5_array(2) + (MilFuel10_array(2) - MilFuel5_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel5_array(2), MilFuel10_array(2), MilFuel5_array(3), MilFuel10_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel5_array(3) + (MilFuel10_array(3) - MilFuel5_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel5_array(3), MilFuel10_array(3), MilFuel5_array(4), MilFuel10_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel5_array(4) + (MilFuel10_array(4) - MilFuel5_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel5_array(4), MilFuel10_array(4), MilFuel5_array(5), MilFuel10_array(5), F)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 6500 ft: F = 0.3, giving 0.9 + (1.82 - 0.9) * 0.3 = 1.176.
                MilFuelIndex = MilFuel5_array(5) + (MilFuel10_array(5) - MilFuel5_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel5_array(5), MilFuel10_array(5), MilFuel5_array(6), MilFuel10_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel5_array(6) + (MilFuel10_array(6) - MilFuel5_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel5_array(6), MilFuel10_array(6), MilFuel5_array(7), MilFuel10_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel5_array(7) + (MilFuel10_array(7) - MilFuel5_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ' The corners passed for weight 35 are 1.05 and 2.1 at weight 34, then 1.09 and
                ' 2.25 at weight 36.
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel5_array(7), MilFuel10_array(7), MilFuel5_array(8), MilFuel10_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel5_array(8) + (MilFuel10_array(8) - MilFuel5_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel5_array(8), MilFuel10_array(8), MilFuel5_array(9), MilFuel10_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel5_array(9) + (MilFuel10_array(9) - MilFuel5_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel5_array(9), MilFuel10_array(9), MilFuel5_array(10), MilFuel10_array(10), F)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 9500 ft: F = 0.9, giving 1.24 + (2.5 - 1.24) * 0.9 = 2.374.
                MilFuelIndex = MilFuel5_array(10) + (MilFuel10_array(10) - MilFuel5_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel5_array(10), MilFuel10_array(10), MilFuel5_array(11), MilFuel10_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel5_array(11) + (MilFuel10_array(11) - MilFuel5_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel5_array(11), MilFuel10_array(11), MilFuel5_array(12), MilFuel10_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel5_array(12) + (MilFuel10_array(12) - MilFuel5_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel5_array(12), MilFuel10_array(12), MilFuel5_array(13), MilFuel10_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel5_array(13) + (MilFuel10_array(13) - MilFuel5_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                ' The corners passed for weight 47 are 1.48 and 2.95 at weight 46, then 1.54 and
                ' 3.1 at weight 48.
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel5_array(13), MilFuel10_array(13), MilFuel5_array(14), MilFuel10_array(14), F)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 5500 ft: F = 0.1, giving 1.54 + (3.1 - 1.54) * 0.1 = 1.696.
                MilFuelIndex = MilFuel5_array(14) + (MilFuel10_array(14) - MilFuel5_array(14)) * F
            End If
        ElseIf (CruiseAlt = 10000) Then
            ' At exactly 10000 ft, the 10000 ft row is read directly. For example, weight 25000
            ' rounds to 25, so n = 0.5 and the result is 1.45 - (1.45 - 1.58) * 0.5 = 1.515.
            If GrossWeight = 20 Then
                ' Weight 20 reads 1.2 at exactly 10000 ft. This matches the value both
                ' neighbouring bands approach at that altitude, so the result is continuous across
                ' 10000 ft.
                MilFuelIndex = MilFuel10_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 1.2 - (1.2 - 1.3) * 0.5 = 1.25.
                MilFuelIndex = MilFuel10_array(0) - (MilFuel10_array(0) - MilFuel10_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel10_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel10_array(1) - (MilFuel10_array(1) - MilFuel10_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel10_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel10_array(2) - (MilFuel10_array(2) - MilFuel10_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel10_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel10_array(3) - (MilFuel10_array(3) - MilFuel10_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel10_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                MilFuelIndex = MilFuel10_array(4) - (MilFuel10_array(4) - MilFuel10_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel10_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                ' Result for weight 31: 1.82 - (1.82 - 1.95) * 0.5 = 1.885.
                MilFuelIndex = MilFuel10_array(5) - (MilFuel10_array(5) - MilFuel10_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel10_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel10_array(6) - (MilFuel10_array(6) - MilFuel10_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel10_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel10_array(7) - (MilFuel10_array(7) - MilFuel10_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel10_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                MilFuelIndex = MilFuel10_array(8) - (MilFuel10_array(8) - MilFuel10_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel10_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                ' Result for weight 39: 2.39 - (2.39 - 2.5) * 0.5 = 2.445.
                MilFuelIndex = MilFuel10_array(9) - (MilFuel10_array(9) - MilFuel10_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel10_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel10_array(10) - (MilFuel10_array(10) - MilFuel10_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel10_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel10_array(11) - (MilFuel10_array(11) - MilFuel10_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel10_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel10_array(12) - (MilFuel10_array(12) - MilFuel10_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel10_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                ' Result for weight 47: 2.95 - (2.95 - 3.1) * 0.5 = 3.025.
                MilFuelIndex = MilFuel10_array(13) - (MilFuel10_array(13) - MilFuel10_array(14)) * n
            ElseIf GrossWeight = 48 Then
                ' Weight 48 reads 3.1, the largest value in the 10000 ft row.
                MilFuelIndex = MilFuel10_array(14)
            End If
        ElseIf (CruiseAlt > 10000 And CruiseAlt < 15000) Then
            ' Between the 10000 ft and 15000 ft rows. For example, 12000 ft gives F = 0.4, and at
            ' weight 30 (index 5) the result is 1.82 + (2.65 - 1.82) * 0.4 = 2.152.
            Dim F As Double
            ' 10000 and 15000 have their own exact blocks, so F stays strictly between 0 and 1.
            ' For example, 10001 ft gives F = 0.0002.
            F = (CruiseAlt - 10000) / 5000
            ' The 10000 ft row is the lower row and the 15000 ft row the upper row throughout this
            ' block. Rounded weights outside 20 to 48 skip every arm and return 0.0.
            If GrossWeight = 20 Then
                ' Weight 20 at 11000 ft: F = 0.2, giving 1.2 + (1.79 - 1.2) * 0.2 = 1.318.
                MilFuelIndex = MilFuel10_array(0) + (MilFuel15_array(0) - MilFuel10_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ' The lower row is MilFuel10 and the upper row is MilFuel15. Passing the corners
                ' in any other order would mix up which value belongs to which weight and
                ' altitude.
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel10_array(0), MilFuel15_array(0), MilFuel10_array(1), MilFuel15_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel10_array(1) + (MilFuel15_array(1) - MilFuel10_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 1.3 and 1.9 at weight 22, then 1.45 and 2.1
                ' at weight 24.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel10_array(1), MilFuel15_array(1), MilFuel10_array(2), MilFuel15_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel10_array(2) + (MilFuel15_array(2) - MilFuel10_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel10_array(2), MilFuel15_array(2), MilFuel10_array(3), MilFuel15_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel10_array(3) + (MilFuel15_array(3) - MilFuel10_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel10_array(3), MilFuel15_array(3), MilFuel10_array(4), MilFuel15_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel10_array(4) + (MilFuel15_array(4) - MilFuel10_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel10_array(4), MilFuel15_array(4), MilFuel10_array(5), MilFuel15_array(5), F)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel10_array(5) + (MilFuel15_array(5) - MilFuel10_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel10_array(5), MilFuel15_array(5), MilFuel10_array(6), MilFuel15_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel10_array(6) + (MilFuel15_array(6) - MilFuel10_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel10_array(6), MilFuel15_array(6), MilFuel10_array(7), MilFuel15_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel10_array(7) + (MilFuel15_array(7) - MilFuel10_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                ' The corners passed for weight 35 are 2.1 and 3.08 at weight 34, then 2.25 and
                ' 3.3 at weight 36.
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel10_array(7), MilFuel15_array(7), MilFuel10_array(8), MilFuel15_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel10_array(8) + (MilFuel15_array(8) - MilFuel10_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel10_array(8), MilFuel15_array(8), MilFuel10_array(9), MilFuel15_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel10_array(9) + (MilFuel15_array(9) - MilFuel10_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel10_array(9), MilFuel15_array(9), MilFuel10_array(10), MilFuel15_array(10), F)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 13500 ft: F = 0.7, giving 2.5 + (3.7 - 2.5) * 0.7 = 3.34.
                MilFuelIndex = MilFuel10_array(10) + (MilFuel15_array(10) - MilFuel10_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel10_array(10), MilFuel15_array(10), MilFuel10_array(11), MilFuel15_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel10_array(11) + (MilFuel15_array(11) - MilFuel10_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel10_array(11), MilFuel15_array(11), MilFuel10_array(12), MilFuel15_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel10_array(12) + (MilFuel15_array(12) - MilFuel10_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel10_array(12), MilFuel15_array(12), MilFuel10_array(13), MilFuel15_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel10_array(13) + (MilFuel15_array(13) - MilFuel10_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel10_array(13), MilFuel15_array(13), MilFuel10_array(14), MilFuel15_array(14), F)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 14000 ft: F = 0.8, giving 3.1 + (4.6 - 3.1) * 0.8 = 4.3.
                MilFuelIndex = MilFuel10_array(14) + (MilFuel15_array(14) - MilFuel10_array(14)) * F
            End If
        ElseIf (CruiseAlt = 15000) Then
            ' At exactly 15000 ft, the 15000 ft row is read directly. For example, weight 33 lies
            ' between index 6 and index 7, giving 2.9 - (2.9 - 3.08) * 0.5 = 2.99.
            If GrossWeight = 20 Then
                ' Weight 20 reads 1.79 at exactly 15000 ft, the value both neighbouring bands
                ' approach at that altitude.
                MilFuelIndex = MilFuel15_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 1.79 - (1.79 - 1.9) * 0.5 = 1.845.
                MilFuelIndex = MilFuel15_array(0) - (MilFuel15_array(0) - MilFuel15_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel15_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel15_array(1) - (MilFuel15_array(1) - MilFuel15_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel15_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel15_array(2) - (MilFuel15_array(2) - MilFuel15_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel15_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel15_array(3) - (MilFuel15_array(3) - MilFuel15_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel15_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 2.5 - (2.5 - 2.65) * 0.5 = 2.575.
                MilFuelIndex = MilFuel15_array(4) - (MilFuel15_array(4) - MilFuel15_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel15_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel15_array(5) - (MilFuel15_array(5) - MilFuel15_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel15_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel15_array(6) - (MilFuel15_array(6) - MilFuel15_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel15_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel15_array(7) - (MilFuel15_array(7) - MilFuel15_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel15_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                ' Result for weight 37: 3.3 - (3.3 - 3.5) * 0.5 = 3.4.
                MilFuelIndex = MilFuel15_array(8) - (MilFuel15_array(8) - MilFuel15_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel15_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel15_array(9) - (MilFuel15_array(9) - MilFuel15_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel15_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel15_array(10) - (MilFuel15_array(10) - MilFuel15_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel15_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel15_array(11) - (MilFuel15_array(11) - MilFuel15_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel15_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                ' Result for weight 45: 4.15 - (4.15 - 4.4) * 0.5 = 4.275.
                MilFuelIndex = MilFuel15_array(12) - (MilFuel15_array(12) - MilFuel15_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel15_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel15_array(13) - (MilFuel15_array(13) - MilFuel15_array(14)) * n
            ElseIf GrossWeight = 48 Then
                ' Weight 48 reads 4.6 at exactly 15000 ft.
                MilFuelIndex = MilFuel15_array(14)
            End If
        ElseIf (CruiseAlt > 15000 And CruiseAlt < 20000) Then
            ' Between the 15000 ft and 20000 ft rows. For example, 16000 ft gives F = 0.2, and at
            ' weight 48 (index 14) the result is 4.6 + (5.9 - 4.6) * 0.2 = 4.86.
            Dim F As Double
            ' 15000 and 20000 have their own exact blocks, so F lies strictly between 0 and 1. For
            ' example, 19999 ft gives F = 0.9998.
            F = (CruiseAlt - 15000) / 5000
            ' The 15000 ft row is the lower row and the 20000 ft row the upper row throughout this
            ' block.
            If GrossWeight = 20 Then
                ' Weight 20 at 19000 ft: F = 0.8, giving 1.79 + (2.2 - 1.79) * 0.8 = 2.118.
                MilFuelIndex = MilFuel15_array(0) + (MilFuel20_array(0) - MilFuel15_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel15_array(0), MilFuel20_array(0), MilFuel15_array(1), MilFuel20_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel15_array(1) + (MilFuel20_array(1) - MilFuel15_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 1.9 and 2.41 at weight 22, then 2.1 and
                ' 2.65 at weight 24.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel15_array(1), MilFuel20_array(1), MilFuel15_array(2), MilFuel20_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel15_array(2) + (MilFuel20_array(2) - MilFuel15_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel15_array(2), MilFuel20_array(2), MilFuel15_array(3), MilFuel20_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel15_array(3) + (MilFuel20_array(3) - MilFuel15_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel15_array(3), MilFuel20_array(3), MilFuel15_array(4), MilFuel20_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel15_array(4) + (MilFuel20_array(4) - MilFuel15_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel15_array(4), MilFuel20_array(4), MilFuel15_array(5), MilFuel20_array(5), F)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 18000 ft: F = 0.6, giving 2.65 + (3.39 - 2.65) * 0.6 = 3.094.
                MilFuelIndex = MilFuel15_array(5) + (MilFuel20_array(5) - MilFuel15_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel15_array(5), MilFuel20_array(5), MilFuel15_array(6), MilFuel20_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel15_array(6) + (MilFuel20_array(6) - MilFuel15_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel15_array(6), MilFuel20_array(6), MilFuel15_array(7), MilFuel20_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel15_array(7) + (MilFuel20_array(7) - MilFuel15_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel15_array(7), MilFuel20_array(7), MilFuel15_array(8), MilFuel20_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel15_array(8) + (MilFuel20_array(8) - MilFuel15_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel15_array(8), MilFuel20_array(8), MilFuel15_array(9), MilFuel20_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel15_array(9) + (MilFuel20_array(9) - MilFuel15_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                ' The corners passed for weight 39 are 3.5 and 4.4 at weight 38, then 3.7 and 4.7
                ' at weight 40.
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel15_array(9), MilFuel20_array(9), MilFuel15_array(10), MilFuel20_array(10), F)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel15_array(10) + (MilFuel20_array(10) - MilFuel15_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel15_array(10), MilFuel20_array(10), MilFuel15_array(11), MilFuel20_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel15_array(11) + (MilFuel20_array(11) - MilFuel15_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel15_array(11), MilFuel20_array(11), MilFuel15_array(12), MilFuel20_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel15_array(12) + (MilFuel20_array(12) - MilFuel15_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel15_array(12), MilFuel20_array(12), MilFuel15_array(13), MilFuel20_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel15_array(13) + (MilFuel20_array(13) - MilFuel15_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel15_array(13), MilFuel20_array(13), MilFuel15_array(14), MilFuel20_array(14), F)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel15_array(14) + (MilFuel20_array(14) - MilFuel15_array(14)) * F
            End If
        ElseIf (CruiseAlt = 20000) Then
            ' At exactly 20000 ft, the 20000 ft row is read directly. For example, weight 27 lies
            ' between index 3 and index 4, giving 2.9 - (2.9 - 3.1) * 0.5 = 3.0.
            If GrossWeight = 20 Then
                ' Weight 20 reads 2.2 at exactly 20000 ft.
                MilFuelIndex = MilFuel20_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 2.2 - (2.2 - 2.41) * 0.5 = 2.305.
                MilFuelIndex = MilFuel20_array(0) - (MilFuel20_array(0) - MilFuel20_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel20_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel20_array(1) - (MilFuel20_array(1) - MilFuel20_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel20_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel20_array(2) - (MilFuel20_array(2) - MilFuel20_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel20_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel20_array(3) - (MilFuel20_array(3) - MilFuel20_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel20_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 3.1 - (3.1 - 3.39) * 0.5 = 3.245.
                MilFuelIndex = MilFuel20_array(4) - (MilFuel20_array(4) - MilFuel20_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel20_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel20_array(5) - (MilFuel20_array(5) - MilFuel20_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel20_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel20_array(6) - (MilFuel20_array(6) - MilFuel20_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel20_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel20_array(7) - (MilFuel20_array(7) - MilFuel20_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel20_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                ' Result for weight 37: 4.1 - (4.1 - 4.4) * 0.5 = 4.25.
                MilFuelIndex = MilFuel20_array(8) - (MilFuel20_array(8) - MilFuel20_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel20_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel20_array(9) - (MilFuel20_array(9) - MilFuel20_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel20_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel20_array(10) - (MilFuel20_array(10) - MilFuel20_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel20_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel20_array(11) - (MilFuel20_array(11) - MilFuel20_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel20_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel20_array(12) - (MilFuel20_array(12) - MilFuel20_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel20_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                ' Result for weight 47: 5.58 - (5.58 - 5.9) * 0.5 = 5.74.
                MilFuelIndex = MilFuel20_array(13) - (MilFuel20_array(13) - MilFuel20_array(14)) * n
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel20_array(14)
            End If
        ElseIf (CruiseAlt > 20000 And CruiseAlt < 25000) Then
            ' Between the 20000 ft and 25000 ft rows. For example, 22500 ft gives F = 0.5, and at
            ' weight 40 (index 10) the result is 4.7 + (5.7 - 4.7) * 0.5 = 5.2.
            Dim F As Double
            ' 20000 and 25000 have their own exact blocks, so F lies strictly between 0 and 1
            ' here.
            F = (CruiseAlt - 20000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 at 21000 ft: F = 0.2, giving 2.2 + (2.65 - 2.2) * 0.2 = 2.29.
                MilFuelIndex = MilFuel20_array(0) + (MilFuel25_array(0) - MilFuel20_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel20_array(0), MilFuel25_array(0), MilFuel20_array(1), MilFuel25_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel20_array(1) + (MilFuel25_array(1) - MilFuel20_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 2.41 and 2.9 at weight 22, then 2.65 and
                ' 3.2 at weight 24.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel20_array(1), MilFuel25_array(1), MilFuel20_array(2), MilFuel25_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel20_array(2) + (MilFuel25_array(2) - MilFuel20_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel20_array(2), MilFuel25_array(2), MilFuel20_array(3), MilFuel25_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel20_array(3) + (MilFuel25_array(3) - MilFuel20_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel20_array(3), MilFuel25_array(3), MilFuel20_array(4), MilFuel25_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel20_array(4) + (MilFuel25_array(4) - MilFuel20_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel20_array(4), MilFuel25_array(4), MilFuel20_array(5), MilFuel25_array(5), F)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel20_array(5) + (MilFuel25_array(5) - MilFuel20_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel20_array(5), MilFuel25_array(5), MilFuel20_array(6), MilFuel25_array(6), F)
            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 24000 ft: F = 0.8, giving 3.6 + (4.4 - 3.6) * 0.8 = 4.24.
                MilFuelIndex = MilFuel20_array(6) + (MilFuel25_array(6) - MilFuel20_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel20_array(6), MilFuel25_array(6), MilFuel20_array(7), MilFuel25_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel20_array(7) + (MilFuel25_array(7) - MilFuel20_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel20_array(7), MilFuel25_array(7), MilFuel20_array(8), MilFuel25_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel20_array(8) + (MilFuel25_array(8) - MilFuel20_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel20_array(8), MilFuel25_array(8), MilFuel20_array(9), MilFuel25_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel20_array(9) + (MilFuel25_array(9) - MilFuel20_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel20_array(9), MilFuel25_array(9), MilFuel20_array(10), MilFuel25_array(10), F)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel20_array(10) + (MilFuel25_array(10) - MilFuel20_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel20_array(10), MilFuel25_array(10), MilFuel20_array(11), MilFuel25_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel20_array(11) + (MilFuel25_array(11) - MilFuel20_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel20_array(11), MilFuel25_array(11), MilFuel20_array(12), MilFuel25_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel20_array(12) + (MilFuel25_array(12) - MilFuel20_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel20_array(12), MilFuel25_array(12), MilFuel20_array(13), MilFuel25_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel20_array(13) + (MilFuel25_array(13) - MilFuel20_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                ' The corners passed for weight 47 are 5.58 and 6.9 at weight 46, then 5.9 and 7.3
                ' at weight 48.
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel20_array(13), MilFuel25_array(13), MilFuel20_array(14), MilFuel25_array(14), F)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel20_array(14) + (MilFuel25_array(14) - MilFuel20_array(14)) * F
            End If
        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25000 ft, the 25000 ft row is read directly. For example, weight 39 lies
            ' between index 9 and index 10, giving 5.38 - (5.38 - 5.7) * 0.5 = 5.54.
            If GrossWeight = 20 Then
                ' Weight 20 reads 2.65 at exactly 25000 ft.
                MilFuelIndex = MilFuel25_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 2.65 - (2.65 - 2.9) * 0.5 = 2.775.
                MilFuelIndex = MilFuel25_array(0) - (MilFuel25_array(0) - MilFuel25_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel25_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel25_array(1) - (MilFuel25_array(1) - MilFuel25_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel25_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel25_array(2) - (MilFuel25_array(2) - MilFuel25_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel25_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel25_array(3) - (MilFuel25_array(3) - MilFuel25_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel25_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 3.8 - (3.8 - 4.08) * 0.5 = 3.94.
                MilFuelIndex = MilFuel25_array(4) - (MilFuel25_array(4) - MilFuel25_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel25_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel25_array(5) - (MilFuel25_array(5) - MilFuel25_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel25_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel25_array(6) - (MilFuel25_array(6) - MilFuel25_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel25_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel25_array(7) - (MilFuel25_array(7) - MilFuel25_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel25_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                MilFuelIndex = MilFuel25_array(8) - (MilFuel25_array(8) - MilFuel25_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel25_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel25_array(9) - (MilFuel25_array(9) - MilFuel25_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel25_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel25_array(10) - (MilFuel25_array(10) - MilFuel25_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel25_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel25_array(11) - (MilFuel25_array(11) - MilFuel25_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel25_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel25_array(12) - (MilFuel25_array(12) - MilFuel25_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel25_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                ' Result for weight 47: 6.9 - (6.9 - 7.3) * 0.5 = 7.1.
                MilFuelIndex = MilFuel25_array(13) - (MilFuel25_array(13) - MilFuel25_array(14)) * n
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel25_array(14)
            End If
        ElseIf (CruiseAlt > 25000 And CruiseAlt < 30000) Then
            ' Between the 25000 ft and 30000 ft rows. For example, 27000 ft gives F = 0.4, and at
            ' weight 24 (index 2) the result is 3.2 + (3.75 - 3.2) * 0.4 = 3.42.
            Dim F As Double
            ' 25000 and 30000 have their own exact blocks, so F lies strictly between 0 and 1. For
            ' example, 25500 ft gives F = 0.1.
            F = (CruiseAlt - 25000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 at 26000 ft: F = 0.2, giving 2.65 + (3.1 - 2.65) * 0.2 = 2.74.
                MilFuelIndex = MilFuel25_array(0) + (MilFuel30_array(0) - MilFuel25_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel25_array(0), MilFuel30_array(0), MilFuel25_array(1), MilFuel30_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel25_array(1) + (MilFuel30_array(1) - MilFuel25_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel25_array(1), MilFuel30_array(1), MilFuel25_array(2), MilFuel30_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel25_array(2) + (MilFuel30_array(2) - MilFuel25_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel25_array(2), MilFuel30_array(2), MilFuel25_array(3), MilFuel30_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel25_array(3) + (MilFuel30_array(3) - MilFuel25_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                ' The corners passed for weight 27 are 3.48 and 4.1 at weight 26, then 3.8 and
                ' 4.45 at weight 28.
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel25_array(3), MilFuel30_array(3), MilFuel25_array(4), MilFuel30_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel25_array(4) + (MilFuel30_array(4) - MilFuel25_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel25_array(4), MilFuel30_array(4), MilFuel25_array(5), MilFuel30_array(5), F)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel25_array(5) + (MilFuel30_array(5) - MilFuel25_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel25_array(5), MilFuel30_array(5), MilFuel25_array(6), MilFuel30_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel25_array(6) + (MilFuel30_array(6) - MilFuel25_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel25_array(6), MilFuel30_array(6), MilFuel25_array(7), MilFuel30_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel25_array(7) + (MilFuel30_array(7) - MilFuel25_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel25_array(7), MilFuel30_array(7), MilFuel25_array(8), MilFuel30_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel25_array(8) + (MilFuel30_array(8) - MilFuel25_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel25_array(8), MilFuel30_array(8), MilFuel25_array(9), MilFuel30_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel25_array(9) + (MilFuel30_array(9) - MilFuel25_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel25_array(9), MilFuel30_array(9), MilFuel25_array(10), MilFuel30_array(10), F)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 29000 ft: F = 0.8, giving 5.7 + (7.0 - 5.7) * 0.8 = 6.74.
                MilFuelIndex = MilFuel25_array(10) + (MilFuel30_array(10) - MilFuel25_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel25_array(10), MilFuel30_array(10), MilFuel25_array(11), MilFuel30_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel25_array(11) + (MilFuel30_array(11) - MilFuel25_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel25_array(11), MilFuel30_array(11), MilFuel25_array(12), MilFuel30_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel25_array(12) + (MilFuel30_array(12) - MilFuel25_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel25_array(12), MilFuel30_array(12), MilFuel25_array(13), MilFuel30_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel25_array(13) + (MilFuel30_array(13) - MilFuel25_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel25_array(13), MilFuel30_array(13), MilFuel25_array(14), MilFuel30_array(14), F)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 25500 ft: F = 0.1, giving 7.3 + (9.4 - 7.3) * 0.1 = 7.51.
                MilFuelIndex = MilFuel25_array(14) + (MilFuel30_array(14) - MilFuel25_array(14)) * F
            End If
        ElseIf CruiseAlt = 30000 Then
            ' At exactly 30000 ft, the 30000 ft row is read directly. For example, weight 47 lies
            ' between index 13 and index 14, giving 8.7 - (8.7 - 9.4) * 0.5 = 9.05.
            If GrossWeight = 20 Then
                ' Weight 20 reads 3.1 at exactly 30000 ft.
                MilFuelIndex = MilFuel30_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 3.1 - (3.1 - 3.41) * 0.5 = 3.255.
                MilFuelIndex = MilFuel30_array(0) - (MilFuel30_array(0) - MilFuel30_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel30_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel30_array(1) - (MilFuel30_array(1) - MilFuel30_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel30_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel30_array(2) - (MilFuel30_array(2) - MilFuel30_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel30_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel30_array(3) - (MilFuel30_array(3) - MilFuel30_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel30_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 4.45 - (4.45 - 4.82) * 0.5 = 4.635.
                MilFuelIndex = MilFuel30_array(4) - (MilFuel30_array(4) - MilFuel30_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel30_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel30_array(5) - (MilFuel30_array(5) - MilFuel30_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel30_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel30_array(6) - (MilFuel30_array(6) - MilFuel30_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel30_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel30_array(7) - (MilFuel30_array(7) - MilFuel30_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel30_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                ' Result for weight 37: 6.1 - (6.1 - 6.5) * 0.5 = 6.3.
                MilFuelIndex = MilFuel30_array(8) - (MilFuel30_array(8) - MilFuel30_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel30_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel30_array(9) - (MilFuel30_array(9) - MilFuel30_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel30_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel30_array(10) - (MilFuel30_array(10) - MilFuel30_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel30_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel30_array(11) - (MilFuel30_array(11) - MilFuel30_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel30_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel30_array(12) - (MilFuel30_array(12) - MilFuel30_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel30_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel30_array(13) - (MilFuel30_array(13) - MilFuel30_array(14)) * n
            ElseIf GrossWeight = 48 Then
                ' Weight 48 reads 9.4 at exactly 30000 ft.
                MilFuelIndex = MilFuel30_array(14)
            End If
        ElseIf (CruiseAlt > 30000 And CruiseAlt < 35000) Then
            ' Between the 30000 ft and 35000 ft rows. For example, 33000 ft gives F = 0.6, and at
            ' weight 44 (index 12) the result is 8.1 + (11.6 - 8.1) * 0.6 = 10.2.
            Dim F As Double
            ' 30000 and 35000 have their own exact blocks, so F lies strictly between 0 and 1
            ' here.
            F = (CruiseAlt - 30000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 at 34000 ft: F = 0.8, giving 3.1 + (3.6 - 3.1) * 0.8 = 3.5.
                MilFuelIndex = MilFuel30_array(0) + (MilFuel35_array(0) - MilFuel30_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel30_array(0), MilFuel35_array(0), MilFuel30_array(1), MilFuel35_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel30_array(1) + (MilFuel35_array(1) - MilFuel30_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 3.41 and 3.95 at weight 22, then 3.75 and
                ' 4.35 at weight 24.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel30_array(1), MilFuel35_array(1), MilFuel30_array(2), MilFuel35_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel30_array(2) + (MilFuel35_array(2) - MilFuel30_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel30_array(2), MilFuel35_array(2), MilFuel30_array(3), MilFuel35_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel30_array(3) + (MilFuel35_array(3) - MilFuel30_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel30_array(3), MilFuel35_array(3), MilFuel30_array(4), MilFuel35_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel30_array(4) + (MilFuel35_array(4) - MilFuel30_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel30_array(4), MilFuel35_array(4), MilFuel30_array(5), MilFuel35_array(5), F)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel30_array(5) + (MilFuel35_array(5) - MilFuel30_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel30_array(5), MilFuel35_array(5), MilFuel30_array(6), MilFuel35_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel30_array(6) + (MilFuel35_array(6) - MilFuel30_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel30_array(6), MilFuel35_array(6), MilFuel30_array(7), MilFuel35_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel30_array(7) + (MilFuel35_array(7) - MilFuel30_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel30_array(7), MilFuel35_array(7), MilFuel30_array(8), MilFuel35_array(8), F)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 31000 ft: F = 0.2, giving 6.1 + (7.4 - 6.1) * 0.2 = 6.36.
                MilFuelIndex = MilFuel30_array(8) + (MilFuel35_array(8) - MilFuel30_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel30_array(8), MilFuel35_array(8), MilFuel30_array(9), MilFuel35_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel30_array(9) + (MilFuel35_array(9) - MilFuel30_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel30_array(9), MilFuel35_array(9), MilFuel30_array(10), MilFuel35_array(10), F)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel30_array(10) + (MilFuel35_array(10) - MilFuel30_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel30_array(10), MilFuel35_array(10), MilFuel30_array(11), MilFuel35_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel30_array(11) + (MilFuel35_array(11) - MilFuel30_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                ' The corners passed for weight 43 are 7.5 and 10.05 at weight 42, then 8.1 and
                ' 11.6 at weight 44. The upper-row step of 1.55 is much wider than the lower-row
                ' step of 0.6.
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel30_array(11), MilFuel35_array(11), MilFuel30_array(12), MilFuel35_array(12), F)
            ElseIf GrossWeight = 44 Then
                ' At weights 44 to 48, the upper row holds the repeated value 11.6. Results here
                ' therefore climb toward 11.6 as altitude rises.
                MilFuelIndex = MilFuel30_array(12) + (MilFuel35_array(12) - MilFuel30_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel30_array(12), MilFuel35_array(12), MilFuel30_array(13), MilFuel35_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel30_array(13) + (MilFuel35_array(13) - MilFuel30_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel30_array(13), MilFuel35_array(13), MilFuel30_array(14), MilFuel35_array(14), F)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 34000 ft: F = 0.8, giving 9.4 + (11.6 - 9.4) * 0.8 = 11.16.
                MilFuelIndex = MilFuel30_array(14) + (MilFuel35_array(14) - MilFuel30_array(14)) * F
            End If
        ElseIf CruiseAlt = 35000 Then
            ' At exactly 35000 ft, the 35000 ft row is read directly. For example, weight 43 lies
            ' between index 11 and index 12, giving 10.05 - (10.05 - 11.6) * 0.5 = 10.825.
            If GrossWeight = 20 Then
                ' Weight 20 reads 3.6 at exactly 35000 ft.
                MilFuelIndex = MilFuel35_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 3.6 - (3.6 - 3.95) * 0.5 = 3.775.
                MilFuelIndex = MilFuel35_array(0) - (MilFuel35_array(0) - MilFuel35_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel35_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel35_array(1) - (MilFuel35_array(1) - MilFuel35_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel35_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel35_array(2) - (MilFuel35_array(2) - MilFuel35_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel35_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel35_array(3) - (MilFuel35_array(3) - MilFuel35_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel35_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 5.25 - (5.25 - 5.7) * 0.5 = 5.475.
                MilFuelIndex = MilFuel35_array(4) - (MilFuel35_array(4) - MilFuel35_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel35_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel35_array(5) - (MilFuel35_array(5) - MilFuel35_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel35_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel35_array(6) - (MilFuel35_array(6) - MilFuel35_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel35_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel35_array(7) - (MilFuel35_array(7) - MilFuel35_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel35_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                ' Result for weight 37: 7.4 - (7.4 - 8.12) * 0.5 = 7.76.
                MilFuelIndex = MilFuel35_array(8) - (MilFuel35_array(8) - MilFuel35_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel35_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel35_array(9) - (MilFuel35_array(9) - MilFuel35_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel35_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel35_array(10) - (MilFuel35_array(10) - MilFuel35_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel35_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel35_array(11) - (MilFuel35_array(11) - MilFuel35_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel35_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel35_array(12) - (MilFuel35_array(12) - MilFuel35_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel35_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel35_array(13) - (MilFuel35_array(13) - MilFuel35_array(14)) * n
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel35_array(14)
            End If
        ElseIf (CruiseAlt > 35000 And CruiseAlt < 40000) Then
            ' Between the 35000 ft and 40000 ft rows. For example, 36000 ft gives F = 0.2, and at
            ' weight 46 (index 13) the result is 11.6 + (12.3 - 11.6) * 0.2 = 11.74.
            Dim F As Double
            ' 35000 and 40000 have their own exact blocks, so F lies strictly between 0 and 1
            ' here.
            F = (CruiseAlt - 35000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 at 39000 ft: F = 0.8, giving 3.6 + (4.15 - 3.6) * 0.8 = 4.04.
                MilFuelIndex = MilFuel35_array(0) + (MilFuel40_array(0) - MilFuel35_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel35_array(0), MilFuel40_array(0), MilFuel35_array(1), MilFuel40_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel35_array(1) + (MilFuel40_array(1) - MilFuel35_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 3.95 and 4.62 at weight 22, then 4.35 and
                ' 5.2 at weight 24.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel35_array(1), MilFuel40_array(1), MilFuel35_array(2), MilFuel40_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel35_array(2) + (MilFuel40_array(2) - MilFuel35_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel35_array(2), MilFuel40_array(2), MilFuel35_array(3), MilFuel40_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel35_array(3) + (MilFuel40_array(3) - MilFuel35_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel35_array(3), MilFuel40_array(3), MilFuel35_array(4), MilFuel40_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel35_array(4) + (MilFuel40_array(4) - MilFuel35_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel35_array(4), MilFuel40_array(4), MilFuel35_array(5), MilFuel40_array(5), F)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel35_array(5) + (MilFuel40_array(5) - MilFuel35_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel35_array(5), MilFuel40_array(5), MilFuel35_array(6), MilFuel40_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel35_array(6) + (MilFuel40_array(6) - MilFuel35_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel35_array(6), MilFuel40_array(6), MilFuel35_array(7), MilFuel40_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel35_array(7) + (MilFuel40_array(7) - MilFuel35_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel35_array(7), MilFuel40_array(7), MilFuel35_array(8), MilFuel40_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel35_array(8) + (MilFuel40_array(8) - MilFuel35_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel35_array(8), MilFuel40_array(8), MilFuel35_array(9), MilFuel40_array(9), F)
            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 37500 ft: F = 0.5, giving 8.12 + (12.3 - 8.12) * 0.5 = 10.21. The
                ' flat 12.3 in the upper row starts at this weight.
                MilFuelIndex = MilFuel35_array(9) + (MilFuel40_array(9) - MilFuel35_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel35_array(9), MilFuel40_array(9), MilFuel35_array(10), MilFuel40_array(10), F)
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel35_array(10) + (MilFuel40_array(10) - MilFuel35_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel35_array(10), MilFuel40_array(10), MilFuel35_array(11), MilFuel40_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel35_array(11) + (MilFuel40_array(11) - MilFuel35_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel35_array(11), MilFuel40_array(11), MilFuel35_array(12), MilFuel40_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel35_array(12) + (MilFuel40_array(12) - MilFuel35_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel35_array(12), MilFuel40_array(12), MilFuel35_array(13), MilFuel40_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel35_array(13) + (MilFuel40_array(13) - MilFuel35_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel35_array(13), MilFuel40_array(13), MilFuel35_array(14), MilFuel40_array(14), F)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 39000 ft: F = 0.8, giving 11.6 + (12.3 - 11.6) * 0.8 = 12.16.
                MilFuelIndex = MilFuel35_array(14) + (MilFuel40_array(14) - MilFuel35_array(14)) * F
            End If
        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40000 ft, the 40000 ft row is read directly. For example, weight 37 lies
            ' between index 8 and index 9, giving 10.9 - (10.9 - 12.3) * 0.5 = 11.6.
            If GrossWeight = 20 Then
                ' Weight 20 reads 4.15 at exactly 40000 ft.
                MilFuelIndex = MilFuel40_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 4.15 - (4.15 - 4.62) * 0.5 = 4.385.
                MilFuelIndex = MilFuel40_array(0) - (MilFuel40_array(0) - MilFuel40_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel40_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel40_array(1) - (MilFuel40_array(1) - MilFuel40_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel40_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel40_array(2) - (MilFuel40_array(2) - MilFuel40_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel40_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel40_array(3) - (MilFuel40_array(3) - MilFuel40_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel40_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 6.4 - (6.4 - 7.12) * 0.5 = 6.76.
                MilFuelIndex = MilFuel40_array(4) - (MilFuel40_array(4) - MilFuel40_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel40_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel40_array(5) - (MilFuel40_array(5) - MilFuel40_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel40_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel40_array(6) - (MilFuel40_array(6) - MilFuel40_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel40_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel40_array(7) - (MilFuel40_array(7) - MilFuel40_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel40_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                MilFuelIndex = MilFuel40_array(8) - (MilFuel40_array(8) - MilFuel40_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel40_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel40_array(9) - (MilFuel40_array(9) - MilFuel40_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel40_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel40_array(10) - (MilFuel40_array(10) - MilFuel40_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel40_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel40_array(11) - (MilFuel40_array(11) - MilFuel40_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel40_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel40_array(12) - (MilFuel40_array(12) - MilFuel40_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel40_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel40_array(13) - (MilFuel40_array(13) - MilFuel40_array(14)) * n
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel40_array(14)
            End If
        ElseIf (CruiseAlt > 40000 And CruiseAlt < 45000) Then
            ' Between the 40000 ft and 45000 ft rows. For example, 41000 ft gives F = 0.2, and at
            ' weight 32 (index 6) the result is 8.1 + (13.0 - 8.1) * 0.2 = 9.08.
            Dim F As Double
            ' 40000 and 45000 have their own exact blocks, so F lies strictly between 0 and 1. For
            ' example, 44999 ft gives F = 0.9998.
            F = (CruiseAlt - 40000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 at 43000 ft: F = 0.6, giving 4.15 + (4.9 - 4.15) * 0.6 = 4.6.
                MilFuelIndex = MilFuel40_array(0) + (MilFuel45_array(0) - MilFuel40_array(0)) * F
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                MilFuelIndex = Interpolate(20.0#, 2.0#, GrossWeight, MilFuel40_array(0), MilFuel45_array(0), MilFuel40_array(1), MilFuel45_array(1), F)
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel40_array(1) + (MilFuel45_array(1) - MilFuel40_array(1)) * F
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                ' The corners passed for weight 23 are 4.62 and 5.6 at weight 22, then 5.2 and 6.5
                ' at weight 24.
                MilFuelIndex = Interpolate(22.0#, 2.0#, GrossWeight, MilFuel40_array(1), MilFuel45_array(1), MilFuel40_array(2), MilFuel45_array(2), F)
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel40_array(2) + (MilFuel45_array(2) - MilFuel40_array(2)) * F
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                MilFuelIndex = Interpolate(24.0#, 2.0#, GrossWeight, MilFuel40_array(2), MilFuel45_array(2), MilFuel40_array(3), MilFuel45_array(3), F)
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel40_array(3) + (MilFuel45_array(3) - MilFuel40_array(3)) * F
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                MilFuelIndex = Interpolate(26.0#, 2.0#, GrossWeight, MilFuel40_array(3), MilFuel45_array(3), MilFuel40_array(4), MilFuel45_array(4), F)
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel40_array(4) + (MilFuel45_array(4) - MilFuel40_array(4)) * F
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                MilFuelIndex = Interpolate(28.0#, 2.0#, GrossWeight, MilFuel40_array(4), MilFuel45_array(4), MilFuel40_array(5), MilFuel45_array(5), F)
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel40_array(5) + (MilFuel45_array(5) - MilFuel40_array(5)) * F
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                MilFuelIndex = Interpolate(30.0#, 2.0#, GrossWeight, MilFuel40_array(5), MilFuel45_array(5), MilFuel40_array(6), MilFuel45_array(6), F)
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel40_array(6) + (MilFuel45_array(6) - MilFuel40_array(6)) * F
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                MilFuelIndex = Interpolate(32.0#, 2.0#, GrossWeight, MilFuel40_array(6), MilFuel45_array(6), MilFuel40_array(7), MilFuel45_array(7), F)
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel40_array(7) + (MilFuel45_array(7) - MilFuel40_array(7)) * F
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                MilFuelIndex = Interpolate(34.0#, 2.0#, GrossWeight, MilFuel40_array(7), MilFuel45_array(7), MilFuel40_array(8), MilFuel45_array(8), F)
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel40_array(8) + (MilFuel45_array(8) - MilFuel40_array(8)) * F
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                MilFuelIndex = Interpolate(36.0#, 2.0#, GrossWeight, MilFuel40_array(8), MilFuel45_array(8), MilFuel40_array(9), MilFuel45_array(9), F)
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel40_array(9) + (MilFuel45_array(9) - MilFuel40_array(9)) * F
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                MilFuelIndex = Interpolate(38.0#, 2.0#, GrossWeight, MilFuel40_array(9), MilFuel45_array(9), MilFuel40_array(10), MilFuel45_array(10), F)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 42500 ft: F = 0.5, giving 12.3 + (13.0 - 12.3) * 0.5 = 12.65.
                MilFuelIndex = MilFuel40_array(10) + (MilFuel45_array(10) - MilFuel40_array(10)) * F
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                MilFuelIndex = Interpolate(40.0#, 2.0#, GrossWeight, MilFuel40_array(10), MilFuel45_array(10), MilFuel40_array(11), MilFuel45_array(11), F)
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel40_array(11) + (MilFuel45_array(11) - MilFuel40_array(11)) * F
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                MilFuelIndex = Interpolate(42.0#, 2.0#, GrossWeight, MilFuel40_array(11), MilFuel45_array(11), MilFuel40_array(12), MilFuel45_array(12), F)
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel40_array(12) + (MilFuel45_array(12) - MilFuel40_array(12)) * F
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                MilFuelIndex = Interpolate(44.0#, 2.0#, GrossWeight, MilFuel40_array(12), MilFuel45_array(12), MilFuel40_array(13), MilFuel45_array(13), F)
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel40_array(13) + (MilFuel45_array(13) - MilFuel40_array(13)) * F
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                ' The corners passed for weight 47 are 12.3 and 13.0 at weight 46, then 12.3 and
                ' 13.0 at weight 48. Both columns have the same values, so the weight position
                ' does not change them.
                MilFuelIndex = Interpolate(46.0#, 2.0#, GrossWeight, MilFuel40_array(13), MilFuel45_array(13), MilFuel40_array(14), MilFuel45_array(14), F)
            ElseIf GrossWeight = 48 Then
                MilFuelIndex = MilFuel40_array(14) + (MilFuel45_array(14) - MilFuel40_array(14)) * F
            End If
        ElseIf CruiseAlt = 45000 Then
            ' At exactly 45000 ft, the 45000 ft row is read directly. For example, weight 31 lies
            ' between index 5 and index 6, giving 11.0 - (11.0 - 13.0) * 0.5 = 12.0.
            If GrossWeight = 20 Then
                ' Weight 20 reads 4.9 at exactly 45000 ft.
                MilFuelIndex = MilFuel45_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21: 4.9 - (4.9 - 5.6) * 0.5 = 5.25.
                MilFuelIndex = MilFuel45_array(0) - (MilFuel45_array(0) - MilFuel45_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel45_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                MilFuelIndex = MilFuel45_array(1) - (MilFuel45_array(1) - MilFuel45_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel45_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                MilFuelIndex = MilFuel45_array(2) - (MilFuel45_array(2) - MilFuel45_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel45_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                ' Result for weight 27: 7.6 - (7.6 - 9.2) * 0.5 = 8.4.
                MilFuelIndex = MilFuel45_array(3) - (MilFuel45_array(3) - MilFuel45_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel45_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                MilFuelIndex = MilFuel45_array(4) - (MilFuel45_array(4) - MilFuel45_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel45_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel45_array(5) - (MilFuel45_array(5) - MilFuel45_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel45_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel45_array(6) - (MilFuel45_array(6) - MilFuel45_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel45_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel45_array(7) - (MilFuel45_array(7) - MilFuel45_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel45_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                MilFuelIndex = MilFuel45_array(8) - (MilFuel45_array(8) - MilFuel45_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel45_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel45_array(9) - (MilFuel45_array(9) - MilFuel45_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel45_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel45_array(10) - (MilFuel45_array(10) - MilFuel45_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel45_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel45_array(11) - (MilFuel45_array(11) - MilFuel45_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel45_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel45_array(12) - (MilFuel45_array(12) - MilFuel45_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel45_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel45_array(13) - (MilFuel45_array(13) - MilFuel45_array(14)) * n
            ElseIf GrossWeight = 48 Then
                ' Weight 48 reads 13.0 at exactly 45000 ft.
                MilFuelIndex = MilFuel45_array(14)
            End If
        ElseIf CruiseAlt > 45000 Then
            ' Above the top row, altitude is held at 45000 ft and only weight is interpolated, so
            ' this block gives the same results as the exact 45000 ft block. For example, 50000 ft
            ' at weight 31 also gives 12.0. Any change to the 45000 ft block must be repeated here
            ' to keep the two consistent.
            If GrossWeight = 20 Then
                ' This block has no upper limit, so any Integer altitude above 45000, up to
                ' Integer.MaxValue, reads the 45000 ft row. Weight 20 gives 4.9 at 60000 ft just
                ' as at 45000 ft.
                MilFuelIndex = MilFuel45_array(0)
            ElseIf (GrossWeight > 20 And GrossWeight < 22) Then
                ' n is again always 0.5 for integer weights. The form matches the exact-altitude
                ' blocks: a - (a - b) * n.
                Dim n As Double
                n = (GrossWeight - 20) / 2.0#
                ' Result for weight 21 above 45000 ft: 4.9 - (4.9 - 5.6) * 0.5 = 5.25, the same as
                ' at exactly 45000 ft.
                MilFuelIndex = MilFuel45_array(0) - (MilFuel45_array(0) - MilFuel45_array(1)) * n
            ElseIf GrossWeight = 22 Then
                MilFuelIndex = MilFuel45_array(1)
            ElseIf (GrossWeight > 22 And GrossWeight < 24) Then
                Dim n As Double
                n = (GrossWeight - 22) / 2.0#
                ' Result for weight 23: 5.6 - (5.6 - 6.5) * 0.5 = 6.05.
                MilFuelIndex = MilFuel45_array(1) - (MilFuel45_array(1) - MilFuel45_array(2)) * n
            ElseIf GrossWeight = 24 Then
                MilFuelIndex = MilFuel45_array(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 26) Then
                Dim n As Double
                n = (GrossWeight - 24) / 2.0#
                ' Result for weight 25: 6.5 - (6.5 - 7.6) * 0.5 = 7.05.
                MilFuelIndex = MilFuel45_array(2) - (MilFuel45_array(2) - MilFuel45_array(3)) * n
            ElseIf GrossWeight = 26 Then
                MilFuelIndex = MilFuel45_array(3)
            ElseIf (GrossWeight > 26 And GrossWeight < 28) Then
                Dim n As Double
                n = (GrossWeight - 26) / 2.0#
                MilFuelIndex = MilFuel45_array(3) - (MilFuel45_array(3) - MilFuel45_array(4)) * n
            ElseIf GrossWeight = 28 Then
                MilFuelIndex = MilFuel45_array(4)
            ElseIf (GrossWeight > 28 And GrossWeight < 30) Then
                Dim n As Double
                n = (GrossWeight - 28) / 2.0#
                ' Result for weight 29: 9.2 - (9.2 - 11.0) * 0.5 = 10.1, matching the exact 45000
                ' ft block.
                MilFuelIndex = MilFuel45_array(4) - (MilFuel45_array(4) - MilFuel45_array(5)) * n
            ElseIf GrossWeight = 30 Then
                MilFuelIndex = MilFuel45_array(5)
            ElseIf (GrossWeight > 30 And GrossWeight < 32) Then
                Dim n As Double
                n = (GrossWeight - 30) / 2.0#
                MilFuelIndex = MilFuel45_array(5) - (MilFuel45_array(5) - MilFuel45_array(6)) * n
            ElseIf GrossWeight = 32 Then
                MilFuelIndex = MilFuel45_array(6)
            ElseIf (GrossWeight > 32 And GrossWeight < 34) Then
                Dim n As Double
                n = (GrossWeight - 32) / 2.0#
                MilFuelIndex = MilFuel45_array(6) - (MilFuel45_array(6) - MilFuel45_array(7)) * n
            ElseIf GrossWeight = 34 Then
                MilFuelIndex = MilFuel45_array(7)
            ElseIf (GrossWeight > 34 And GrossWeight < 36) Then
                Dim n As Double
                n = (GrossWeight - 34) / 2.0#
                MilFuelIndex = MilFuel45_array(7) - (MilFuel45_array(7) - MilFuel45_array(8)) * n
            ElseIf GrossWeight = 36 Then
                MilFuelIndex = MilFuel45_array(8)
            ElseIf (GrossWeight > 36 And GrossWeight < 38) Then
                Dim n As Double
                n = (GrossWeight - 36) / 2.0#
                MilFuelIndex = MilFuel45_array(8) - (MilFuel45_array(8) - MilFuel45_array(9)) * n
            ElseIf GrossWeight = 38 Then
                MilFuelIndex = MilFuel45_array(9)
            ElseIf (GrossWeight > 38 And GrossWeight < 40) Then
                Dim n As Double
                n = (GrossWeight - 38) / 2.0#
                MilFuelIndex = MilFuel45_array(9) - (MilFuel45_array(9) - MilFuel45_array(10)) * n
            ElseIf GrossWeight = 40 Then
                MilFuelIndex = MilFuel45_array(10)
            ElseIf (GrossWeight > 40 And GrossWeight < 42) Then
                Dim n As Double
                n = (GrossWeight - 40) / 2.0#
                MilFuelIndex = MilFuel45_array(10) - (MilFuel45_array(10) - MilFuel45_array(11)) * n
            ElseIf GrossWeight = 42 Then
                MilFuelIndex = MilFuel45_array(11)
            ElseIf (GrossWeight > 42 And GrossWeight < 44) Then
                Dim n As Double
                n = (GrossWeight - 42) / 2.0#
                MilFuelIndex = MilFuel45_array(11) - (MilFuel45_array(11) - MilFuel45_array(12)) * n
            ElseIf GrossWeight = 44 Then
                MilFuelIndex = MilFuel45_array(12)
            ElseIf (GrossWeight > 44 And GrossWeight < 46) Then
                Dim n As Double
                n = (GrossWeight - 44) / 2.0#
                MilFuelIndex = MilFuel45_array(12) - (MilFuel45_array(12) - MilFuel45_array(13)) * n
            ElseIf GrossWeight = 46 Then
                MilFuelIndex = MilFuel45_array(13)
            ElseIf (GrossWeight > 46 And GrossWeight < 48) Then
                Dim n As Double
                n = (GrossWeight - 46) / 2.0#
                MilFuelIndex = MilFuel45_array(13) - (MilFuel45_array(13) - MilFuel45_array(14)) * n
            ElseIf GrossWeight = 48 Then
                ' Weight 48 reads 13.0 at any altitude above 45000 ft. A rounded weight outside 20
                ' to 48 matches no arm, so the function ends with MilFuelIndex still at 0.0.
                MilFuelIndex = MilFuel45_array(14)
            End If
        End If
    End Function

End Class
