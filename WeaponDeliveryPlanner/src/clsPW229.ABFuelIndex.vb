Partial Public Class clsPW229
    ''' <summary>
    ''' Works out the fuel index for a gross weight and a cruise altitude from eleven altitude rows
    ''' of fifteen weight columns. It interpolates linearly between neighbouring rows and columns.
    ''' Altitude is cut into 5,000 ft steps from 0 to 50,000, and the scaled weight runs from 20 to
    ''' 48 in steps of 2. An altitude below 0 or above 50,000 returns 0, and so does a scaled weight
    ''' under 20 or over 48. A true answer of 0 also comes back at 0 ft, so the caller cannot tell
    ''' an out-of-range input from a real zero by the value alone.
    ''' </summary>
    Public Function ABFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        ' The quotient is a Double, because / always divides in floating point. Storing it back
        ' into the Integer parameter rounds it to a whole number, and an exact half goes to the
        ' even side. So 20,600 becomes 21, 21,500 becomes 22 and 22,500 becomes 22. This implicit
        ' narrowing only compiles with Option Strict Off. Because GrossWeight is ByVal, the
        ' caller's variable keeps its original value. After this line GrossWeight is always a
        ' whole number. Inputs from 19,500 to 48,500 inclusive land on 20..48 and hit a table
        ' column; 19,499 gives 19 and 48,501 gives 49, and both fall through to 0.
        GrossWeight = GrossWeight / 1000

        ' Starting at 0.0 is what makes every unmatched case return zero. That covers a weight
        ' outside 20..48 inside any altitude branch, as well as the final Else.
        Dim TestIndex As Double = 0.0
        ' One row per 5,000 ft from 0 to 50,000. Entry i of every row holds the value for a scaled
        ' weight of 20 + 2 * i, so index 0 is 20, index 7 is 34 and index 14 is 48. All eleven
        ' rows must keep the same length and column meaning, because each branch below reads the
        ' same index from two rows at once.
        Dim Alt0(), Alt5000(), Alt10000(), Alt15000(), Alt20000(), Alt25000(), Alt30000(), Alt35000(), Alt40000(), Alt45000(), Alt50000() As Double
        ' An upper bound of 14 gives 15 slots, 0 to 14, one for each weight from 20 to 48. Adding
        ' a weight column means growing all eleven arrays together and adding matching branches in
        ' every altitude block. The arrays are local and rebuilt on each call, so nothing that
        ' runs between calls can change them.
        ReDim Alt0(14)
        ' Alt5000 is read in three places: as the upper row of the band from 1 to 4,999 ft, as the
        ' only row at exactly 5,000 ft, and as the lower row of the band from 5,001 to 9,999 ft.
        ' CruiseAlt is an Integer, so each band covers whole feet. Editing one entry here changes
        ' results in all three places.
        ReDim Alt5000(14)
        ' Alt10000 follows the same pattern. It is the upper row for 5,001 to 9,999 ft, the sole
        ' row at 10,000 ft, and the lower row for 10,001 to 14,999 ft.
        ReDim Alt10000(14)
        ' Alt15000 is the upper row for 10,001 to 14,999 ft, the sole row at 15,000 ft, and the
        ' lower row for 15,001 to 19,999 ft.
        ReDim Alt15000(14)
        ' Alt20000 is the upper row for 15,001 to 19,999 ft, the sole row at 20,000 ft, and the
        ' lower row for 20,001 to 24,999 ft.
        ReDim Alt20000(14)
        ' Alt25000 is the upper row for 20,001 to 24,999 ft, the sole row at 25,000 ft, and the
        ' lower row for 25,001 to 29,999 ft.
        ReDim Alt25000(14)
        ' Alt30000 is the upper row for 25,001 to 29,999 ft, the sole row at 30,000 ft, and the
        ' lower row for 30,001 to 34,999 ft.
        ReDim Alt30000(14)
        ' Alt35000 is the upper row for 30,001 to 34,999 ft, the sole row at 35,000 ft, and the
        ' lower row for 35,001 to 39,999 ft.
        ReDim Alt35000(14)
        ' Alt40000 is the upper row for 35,001 to 39,999 ft, the sole row at 40,000 ft, and the
        ' lower row for 40,001 to 44,999 ft.
        ReDim Alt40000(14)
        ' Alt45000 is the upper row for 40,001 to 44,999 ft, the sole row at 45,000 ft, and the
        ' lower row for 45,001 to 49,999 ft.
        ReDim Alt45000(14)
        ' Alt50000 is read in only two places: as the upper row for 45,001 to 49,999 ft and as the
        ' sole row at exactly 50,000 ft. No block uses it as a lower row, because every altitude
        ' above 50,000 ft goes to the final Else.
        ReDim Alt50000(14)

        'Test Index Values for each table at set gross weight
        Alt0(0) = 0.0
        ' ReDim without Preserve already fills a Double array with 0. These assignments only keep
        ' the 0 ft row visible next to the others. Because this whole row is zero, the 0-5,000 ft
        ' band ramps up from nothing, and 0 ft gives 0 at every weight.
        Alt0(1) = 0.0
        ' Alt0 is read only inside the band from 1 to 4,999 ft. The exact 0 ft case sets the
        ' result directly and never looks at this row. Entry 1 stands for weight 22. The weight-22
        ' branch reads it, and the weight-21 and weight-23 branches of that band pass it to
        ' Interpolate.
        Alt0(2) = 0.0
        ' Entry 2 is weight 24. A non-zero value here would change results from 1 to 4,999 ft for
        ' weights 23, 24 and 25. The result at exactly 0 ft would not change, because that case
        ' returns 0 through its own branch.
        Alt0(3) = 0.0
        ' Entry 3 is weight 26. While every Alt0 entry is zero, the band below 5,000 ft just
        ' scales each Alt5000 column by the altitude fraction. So weight 26 at 2,500 ft gives 0.8
        ' * 0.5 = 0.4.
        Alt0(4) = 0.0
        Alt0(5) = 0.0
        Alt0(6) = 0.0
        Alt0(7) = 0.0
        ' Entry 7 is weight 34, the middle of the fifteen columns. In the low band, the weight-33,
        ' weight-34 and weight-35 branches each read it.
        Alt0(8) = 0.0
        Alt0(9) = 0.0
        Alt0(10) = 0.0
        Alt0(11) = 0.0
        Alt0(12) = 0.0
        Alt0(13) = 0.0
        ' Entry 14 is weight 48, the last column. Only the weight-47 and weight-48 branches of the
        ' low band read it, because no column lies beyond it.
        Alt0(14) = 0.0

        ' Each row rises with weight, so a value interpolated between two columns always lies
        ' between them. For example, at 5,000 ft a weight of 21 gives a value between 0.6 and
        ' 0.68.
        Alt5000(0) = 0.6
        ' The steps in this row run from 0.02 to 0.08. At exactly 5,000 ft an odd weight reads the
        ' mean of its two neighbours, so it sits at most 0.04 away from either one.
        Alt5000(1) = 0.68
        Alt5000(2) = 0.75
        Alt5000(3) = 0.8
        ' Entry 4 (weight 28) is only 0.02 above entry 3, the smallest step in the row. So weight
        ' 27 at exactly 5,000 ft gives 0.8 - (0.8 - 0.82) * 0.5 = 0.81.
        Alt5000(4) = 0.82
        Alt5000(5) = 0.87
        Alt5000(6) = 0.92
        ' Entry 7 (weight 34) is 1.0. Across the whole row the spread from weight 20 to weight 48
        ' is 1.41 - 0.6 = 0.81.
        Alt5000(7) = 1.0
        Alt5000(8) = 1.05
        Alt5000(9) = 1.12
        Alt5000(10) = 1.2
        Alt5000(11) = 1.25
        Alt5000(12) = 1.3
        Alt5000(13) = 1.38
        ' The row ends with a step of only 0.03 from entry 13. The step just before it is 0.08.
        Alt5000(14) = 1.41

        ' At a fixed weight the columns also rise with altitude up to 40,000 ft. For example,
        ' weight 20 reads 0.6 at 5,000 ft, 1.1 at 10,000 and 1.62 at 15,000.
        Alt10000(0) = 1.1
        ' Weight 22 is 1.21 here. Between 5,000 and 10,000 ft this column rises by 1.21 - 0.68 =
        ' 0.53, and each band branch for weight 22 scales that rise by the altitude fraction.
        Alt10000(1) = 1.21
        ' The step from 1.21 to 1.4 is 0.19, the largest in this row. Every other step lies
        ' between 0.05 and 0.13.
        Alt10000(2) = 1.4
        ' Entries 3 and 4 (weights 26 and 28) each rise by only 0.05. So weights 24 to 28 at
        ' 10,000 ft stay between 1.4 and 1.5.
        Alt10000(3) = 1.45
        Alt10000(4) = 1.5
        Alt10000(5) = 1.62
        Alt10000(6) = 1.72
        Alt10000(7) = 1.82
        Alt10000(8) = 1.95
        Alt10000(9) = 2.05
        Alt10000(10) = 2.18
        Alt10000(11) = 2.28
        Alt10000(12) = 2.4
        Alt10000(13) = 2.5
        ' The row ends at 2.61. It spans 2.61 - 1.1 = 1.51 across the fifteen columns.
        Alt10000(14) = 2.61

        ' The band below 15,000 ft approaches 1.62 at weight 20 as its fraction nears 1. At 14,999
        ' ft the weight-20 branch gives 1.1 + (1.62 - 1.1) * 0.9998 = 1.619896, just under the
        ' value read at exactly 15,000 ft.
        Alt15000(0) = 1.62
        ' Weight 22 is 0.2 above weight 20. That is the largest step in this row, and it also
        ' occurs into weight 36 (2.62 to 2.82) and into weight 42 (3.1 to 3.3).
        Alt15000(1) = 1.82
        Alt15000(2) = 1.95
        Alt15000(3) = 2.05
        Alt15000(4) = 2.19
        Alt15000(5) = 2.32
        ' Weight 32 rises 0.18 over weight 30, while the step before it is 0.13.
        Alt15000(6) = 2.5
        Alt15000(7) = 2.62
        Alt15000(8) = 2.82
        Alt15000(9) = 2.98
        Alt15000(10) = 3.1
        Alt15000(11) = 3.3
        Alt15000(12) = 3.45
        Alt15000(13) = 3.62
        ' The row ends at 3.8. From 10,000 to 15,000 ft this column gains 3.8 - 2.61 = 1.19, more
        ' than double the 0.52 that weight 20 gains over the same interval.
        Alt15000(14) = 3.8

        ' Weight 20 is 0.48 above its 15,000 ft entry. So each 1,000 ft inside the band from
        ' 15,001 to 19,999 ft adds 0.096 at that weight.
        Alt20000(0) = 2.1
        Alt20000(1) = 2.3
        Alt20000(2) = 2.5
        ' From weight 22 upward most steps in this row are 0.2. The other steps are 0.18, 0.17,
        ' 0.23 and 0.22, and the last two steps are 0.25 each.
        Alt20000(3) = 2.68
        Alt20000(4) = 2.85
        Alt20000(5) = 3.05
        Alt20000(6) = 3.25
        Alt20000(7) = 3.45
        Alt20000(8) = 3.68
        Alt20000(9) = 3.9
        Alt20000(10) = 4.1
        Alt20000(11) = 4.3
        Alt20000(12) = 4.5
        Alt20000(13) = 4.75
        ' Weight 48 is 1.2 above its 15,000 ft entry. So the band from 15,001 to 19,999 ft adds
        ' 0.24 per 1,000 ft at this weight, against 0.096 at weight 20.
        Alt20000(14) = 5.0

        ' Weight 20 is 0.5 above its 20,000 ft entry. So at 22,500 ft the weight-20 band branch
        ' gives 2.1 + 0.5 * 0.5 = 2.35.
        Alt25000(0) = 2.6
        Alt25000(1) = 2.82
        ' Weight 24 follows a step of 0.28, one of two such steps in this row. The largest step in
        ' the row is 0.32, into weight 44.
        Alt25000(2) = 3.1
        Alt25000(3) = 3.28
        Alt25000(4) = 3.5
        Alt25000(5) = 3.75
        Alt25000(6) = 4.0
        Alt25000(7) = 4.25
        Alt25000(8) = 4.5
        Alt25000(9) = 4.8
        Alt25000(10) = 5.05
        Alt25000(11) = 5.3
        ' At 5.62, weight 44 sits 0.32 above weight 42, the largest step in this row.
        Alt25000(12) = 5.62
        Alt25000(13) = 5.9
        ' The row ends at 6.2. That is 1.2 above the 20,000 ft value of 5.0, the same 1.2 rise
        ' this column shows between 15,000 and 20,000 ft.
        Alt25000(14) = 6.2

        ' Weight 20 is 0.45 above its 25,000 ft entry.
        Alt30000(0) = 3.05
        Alt30000(1) = 3.3
        ' Weight 24 is 0.35 above weight 22. Every step in this row is 0.25, 0.3 or 0.35.
        Alt30000(2) = 3.65
        Alt30000(3) = 3.9
        Alt30000(4) = 4.15
        Alt30000(5) = 4.45
        Alt30000(6) = 4.75
        Alt30000(7) = 5.1
        Alt30000(8) = 5.4
        Alt30000(9) = 5.7
        ' From weight 38 to weight 48 every step in this row is 0.35. So at exactly 30,000 ft each
        ' odd weight in that range reads 0.175 above the even weight just below it.
        Alt30000(10) = 6.05
        Alt30000(11) = 6.4
        Alt30000(12) = 6.75
        Alt30000(13) = 7.1
        Alt30000(14) = 7.45

        ' Weight 20 is 0.45 above its 30,000 ft entry, the same rise this column shows between
        ' 25,000 and 30,000 ft.
        Alt35000(0) = 3.5
        Alt35000(1) = 3.85
        Alt35000(2) = 4.2
        Alt35000(3) = 4.5
        Alt35000(4) = 4.82
        Alt35000(5) = 5.18
        Alt35000(6) = 5.52
        Alt35000(7) = 5.92
        Alt35000(8) = 6.3
        Alt35000(9) = 6.7
        Alt35000(10) = 7.12
        Alt35000(11) = 7.55
        ' Weight 44 follows a step of 0.45. Steps in this row widen from 0.3 near the light end to
        ' 0.47 at the heavy end.
        Alt35000(12) = 8.0
        Alt35000(13) = 8.43
        ' The row ends at 8.9, which is 1.45 above 7.45 at 30,000 ft.
        Alt35000(14) = 8.9

        ' Weight 20 is 0.55 above its 35,000 ft entry. So at 36,000 ft, where the fraction is 0.2,
        ' the weight-20 band branch gives 3.5 + 0.55 * 0.2 = 3.61.
        Alt40000(0) = 4.05
        Alt40000(1) = 4.45
        Alt40000(2) = 4.9
        Alt40000(3) = 5.25
        Alt40000(4) = 5.62
        Alt40000(5) = 6.1
        Alt40000(6) = 6.52
        Alt40000(7) = 7.05
        Alt40000(8) = 7.55
        Alt40000(9) = 8.1
        Alt40000(10) = 8.68
        Alt40000(11) = 9.3
        ' Weight 44 is 10.0. The last three steps in this row are 0.7, 0.7 and 0.9, the largest
        ' weight steps in any row up to 40,000 ft.
        Alt40000(12) = 10.0
        Alt40000(13) = 10.7
        ' 11.6 is the highest value in the rows up to 40,000 ft. The 45,000 ft row exceeds it by
        ' only 0.3 at this column.
        Alt40000(14) = 11.6

        ' This row is flat at 11.9 from index 10 (weight 40) through index 14 (weight 48). Any
        ' weight from 40 upward returns the same index at exactly 45,000 ft.
        Alt45000(0) = 4.7
        ' Weight 22 is 5.15 here, 0.45 above weight 20.
        Alt45000(1) = 5.15
        Alt45000(2) = 5.7
        Alt45000(3) = 6.15
        Alt45000(4) = 6.7
        Alt45000(5) = 7.3
        Alt45000(6) = 7.9
        Alt45000(7) = 8.7
        Alt45000(8) = 9.5
        ' Weight 38 is 10.5, and the next step up to 11.9 at weight 40 is 1.4. Only the 1.75 step
        ' in the 50,000 ft row, between weights 30 and 32, is larger.
        Alt45000(9) = 10.5
        ' From this column on, Alt45000 is larger than Alt50000 at the same column (11.9 against
        ' 11.15). At weight 38 and below, Alt50000 is the larger of the two; at weight 38 the pair
        ' is 10.5 and 11.15.
        Alt45000(10) = 11.9
        Alt45000(11) = 11.9
        Alt45000(12) = 11.9
        Alt45000(13) = 11.9
        Alt45000(14) = 11.9

        ' This row is flat at 11.15 from index 6 (weight 32) through index 14. Between 45,000 and
        ' 50,000 ft at weights of 40 and up, the result therefore drops from 11.9 to 11.15 as
        ' altitude rises.
        Alt50000(0) = 5.4
        ' Weight 22 is 6.0, which is 0.85 above its 45,000 ft entry of 5.15.
        Alt50000(1) = 6.0
        Alt50000(2) = 6.7
        Alt50000(3) = 7.4
        ' Weight 28 follows a step of 0.85. The steps in this row grow as 0.6, 0.7, 0.7, 0.85,
        ' 1.15 and 1.75 before the row goes flat.
        Alt50000(4) = 8.25
        ' Weight 30 is 9.4. The next column jumps 1.75 to 11.15, the largest weight step anywhere
        ' in the table.
        Alt50000(5) = 9.4
        ' From here to index 14 every entry repeats 11.15. So at exactly 50,000 ft a weight of 33
        ' gives 11.15 - (11.15 - 11.15) * 0.5 = 11.15.
        Alt50000(6) = 11.15
        Alt50000(7) = 11.15
        Alt50000(8) = 11.15
        ' At weight 38 this row reads 11.15 against 10.5 at 45,000 ft. This is the last column
        ' where the 50,000 ft row is the larger of the top two rows.
        Alt50000(9) = 11.15
        ' At weight 40 this row reads 11.15 against 11.9 at 45,000 ft. From this column upward the
        ' top two rows swap order, and the band from 45,001 to 49,999 ft loses (11.9 - 11.15) / 5
        ' = 0.15 per 1,000 ft.
        Alt50000(10) = 11.15
        Alt50000(11) = 11.15
        Alt50000(12) = 11.15
        Alt50000(13) = 11.15
        ' Any altitude above 50,000 ft returns 0 through the final Else. So at weight 48 the
        ' result drops from 11.15 at 50,000 ft to 0 at 50,001 ft.
        Alt50000(14) = 11.15

        'If CruiseAlt is 0 fuel index is 0

        If CruiseAlt = 0 Then
            ' Handled on its own, although the zero Alt0 row would give 0 here anyway. Negative
            ' altitudes do not land here; they reach the final Else.
            TestIndex = 0.0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' The / keeps the fraction as a Double between 0 and 1 exclusive. Integer division
            ' with \ would give 0 for every altitude in the band. Example: 2,500 ft gives 2500 /
            ' 5000 = 0.5.
            Dim CruiseAltDiff = (CruiseAlt - 0) / (5000)
            ' Every altitude block runs the same weight chain: an equality test at each even
            ' weight and a strictly-between test for the gap after it. Since GrossWeight is whole,
            ' each between-branch is reached only by the single odd weight inside it. A weight of
            ' 19 or 49 matches none of the branches, and TestIndex stays 0.
            If GrossWeight = 20 Then
                ' With Alt0 all zero this reduces to Alt5000(0) times the fraction. For example,
                ' 1,000 ft gives 0.6 * 0.2 = 0.12.
                TestIndex = Alt0(0) + ((Alt5000(0) - Alt0(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The arguments go in this order: base weight, weight step 2, the weight, then the
                ' lower and upper altitude values at the base weight, then the lower and upper
                ' altitude values at the next weight, then the altitude fraction. Swapping a pair
                ' changes which corner each value stands for.
                TestIndex = Interpolate(20, 2, GrossWeight, Alt0(0), Alt5000(0), Alt0(1), Alt5000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                ' Weight 22 is reached by inputs from 21,500 to 22,500. At 2,500 ft it gives 0 +
                ' (0.68 - 0) * 0.5 = 0.34.
                TestIndex = Alt0(1) + ((Alt5000(1) - Alt0(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The corners passed are Alt0(1) = 0, Alt5000(1) = 0.68, Alt0(2) = 0 and
                ' Alt5000(2) = 0.75, together with the altitude fraction. The weight's position
                ' reaches Interpolate only as base 22, step 2 and GrossWeight 23, never as a
                ' ready-made fraction.
                TestIndex = Interpolate(22, 2, GrossWeight, Alt0(1), Alt5000(1), Alt0(2), Alt5000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 3,000 ft has a fraction of 0.6, giving 0.75 * 0.6 = 0.45.
                TestIndex = Alt0(2) + ((Alt5000(2) - Alt0(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt0(2), Alt5000(2), Alt0(3), Alt5000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                ' At 1 ft the fraction is 0.0002, so weight 26 gives 0.8 * 0.0002 = 0.00016. That
                ' is tiny but not zero, unlike the 0 returned at 0 ft.
                TestIndex = Alt0(3) + ((Alt5000(3) - Alt0(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ' Weight 27 comes from inputs 26,501 to 27,499. Inputs of 26,500 and 27,500 round
                ' to 26 and 28 and take the equality branches instead.
                TestIndex = Interpolate(26, 2, GrossWeight, Alt0(3), Alt5000(3), Alt0(4), Alt5000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                ' At 4,999 ft weight 28 gives 0.82 * 0.9998 = 0.819836, just below the 0.82 read
                ' directly at exactly 5,000 ft.
                TestIndex = Alt0(4) + ((Alt5000(4) - Alt0(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt0(4), Alt5000(4), Alt0(5), Alt5000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 2,000 ft has a fraction of 0.4, giving 0.87 * 0.4 = 0.348.
                TestIndex = Alt0(5) + ((Alt5000(5) - Alt0(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt0(5), Alt5000(5), Alt0(6), Alt5000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 4,000 ft has a fraction of 0.8, giving 0.92 * 0.8 = 0.736.
                TestIndex = Alt0(6) + ((Alt5000(6) - Alt0(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt0(6), Alt5000(6), Alt0(7), Alt5000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                ' Weight 34 at 2,500 ft gives 1.0 * 0.5 = 0.5.
                TestIndex = Alt0(7) + ((Alt5000(7) - Alt0(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt0(7), Alt5000(7), Alt0(8), Alt5000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 1,500 ft has a fraction of 0.3, giving 1.05 * 0.3 = 0.315.
                TestIndex = Alt0(8) + ((Alt5000(8) - Alt0(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt0(8), Alt5000(8), Alt0(9), Alt5000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 3,500 ft has a fraction of 0.7, giving 1.12 * 0.7 = 0.784.
                TestIndex = Alt0(9) + ((Alt5000(9) - Alt0(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt0(9), Alt5000(9), Alt0(10), Alt5000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 1,000 ft has a fraction of 0.2, giving 1.2 * 0.2 = 0.24.
                TestIndex = Alt0(10) + ((Alt5000(10) - Alt0(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt0(10), Alt5000(10), Alt0(11), Alt5000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 2,500 ft gives 1.25 * 0.5 = 0.625.
                TestIndex = Alt0(11) + ((Alt5000(11) - Alt0(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt0(11), Alt5000(11), Alt0(12), Alt5000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                ' Weight 44 at 3,500 ft gives 1.3 * 0.7 = 0.91.
                TestIndex = Alt0(12) + ((Alt5000(12) - Alt0(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt0(12), Alt5000(12), Alt0(13), Alt5000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                ' Weight 46 at 500 ft has a fraction of 0.1, giving 1.38 * 0.1 = 0.138.
                TestIndex = Alt0(13) + ((Alt5000(13) - Alt0(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 0, 1.38, 0 and 1.41. Both lower-altitude corners are zero,
                ' because they come from the Alt0 row.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt0(13), Alt5000(13), Alt0(14), Alt5000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' The heaviest column. For example, 4,000 ft gives 0 + (1.41 - 0) * 0.8 = 1.128.
                TestIndex = Alt0(14) + ((Alt5000(14) - Alt0(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 5000 Then
            ' An exact table altitude uses one row only, so only weight is interpolated here. No
            ' altitude fraction is built in these blocks.
            If GrossWeight = 20 Then
                ' The value at a table point is returned as stored, with no arithmetic.
                TestIndex = Alt5000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The / keeps the 0.5. Using \ here would truncate it to 0 and return the lighter
                ' column's value unchanged. Because GrossWeight is whole, this fraction is always
                ' exactly 0.5 in every between-branch.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' A - (A - B) * f is the same as A + (B - A) * f. For example, weight 21 gives 0.6
                ' - (0.6 - 0.68) * 0.5 = 0.64, halfway between the 20 and 22 columns.
                TestIndex = Alt5000(0) - ((Alt5000(0) - Alt5000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                ' Returns 0.68 unchanged for every input from 21,500 to 22,500.
                TestIndex = Alt5000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                ' Weight 23 gives 0.68 - (0.68 - 0.75) * 0.5 = 0.715, the mean of the two
                ' neighbouring columns.
                TestIndex = Alt5000(1) - ((Alt5000(1) - Alt5000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt5000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                ' Weight 25 gives 0.75 - (0.75 - 0.8) * 0.5 = 0.775.
                TestIndex = Alt5000(2) - ((Alt5000(2) - Alt5000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt5000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt5000(3) - ((Alt5000(3) - Alt5000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt5000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                ' Weight 29 gives 0.82 - (0.82 - 0.87) * 0.5 = 0.845.
                TestIndex = Alt5000(4) - ((Alt5000(4) - Alt5000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt5000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                TestIndex = Alt5000(5) - ((Alt5000(5) - Alt5000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt5000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                ' Weight 33 gives 0.92 - (0.92 - 1.0) * 0.5 = 0.96.
                TestIndex = Alt5000(6) - ((Alt5000(6) - Alt5000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt5000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt5000(7) - ((Alt5000(7) - Alt5000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt5000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                ' Weight 37 gives 1.05 - (1.05 - 1.12) * 0.5 = 1.085.
                TestIndex = Alt5000(8) - ((Alt5000(8) - Alt5000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt5000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt5000(9) - ((Alt5000(9) - Alt5000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt5000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                ' Weight 41 gives 1.2 - (1.2 - 1.25) * 0.5 = 1.225.
                TestIndex = Alt5000(10) - ((Alt5000(10) - Alt5000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt5000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt5000(11) - ((Alt5000(11) - Alt5000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt5000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                ' Weight 45 gives 1.3 - (1.3 - 1.38) * 0.5 = 1.34.
                TestIndex = Alt5000(12) - ((Alt5000(12) - Alt5000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt5000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 1.38 - (1.38 - 1.41) * 0.5 = 1.395.
                TestIndex = Alt5000(13) - ((Alt5000(13) - Alt5000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt5000(14)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' Each 5,000 ft step has one strictly-between block and one equality block, and none
            ' of them overlap, so the order of the ElseIf blocks does not change the result. A new
            ' step needs both blocks. If either is missing, altitudes in it fall to the final Else
            ' and return 0. Example: 6,000 ft gives (6000 - 5000) / 5000 = 0.2.
            Dim CruiseAltDiff = (CruiseAlt - 5000) / (5000)
            ' Whole-foot altitudes from 5,001 to 9,999 give fractions from 0.0002 to 0.9998, never
            ' exactly 0 or 1. The stored 5,000 and 10,000 ft values are returned only by the exact
            ' blocks, and this band closes in on them at its two edges.
            If GrossWeight = 20 Then
                ' For example, at 6,000 ft: 0.6 + (1.1 - 0.6) * 0.2 = 0.7.
                TestIndex = Alt5000(0) + ((Alt10000(0) - Alt5000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The fraction passed is the altitude one, measured from the 5,000 ft row, so the
                ' first value of each pair must be the Alt5000 entry.
                TestIndex = Interpolate(20, 2, GrossWeight, Alt5000(0), Alt10000(0), Alt5000(1), Alt10000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 8,000 ft has a fraction of 0.6, giving 0.68 + (1.21 - 0.68) * 0.6 =
                ' 0.998.
                TestIndex = Alt5000(1) + ((Alt10000(1) - Alt5000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' The corners passed are 0.68 and 1.21 for weight 22, then 0.75 and 1.4 for weight
                ' 24, along with the altitude fraction.
                TestIndex = Interpolate(22, 2, GrossWeight, Alt5000(1), Alt10000(1), Alt5000(2), Alt10000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 9,000 ft has a fraction of 0.8, giving 0.75 + (1.4 - 0.75) * 0.8 =
                ' 1.27.
                TestIndex = Alt5000(2) + ((Alt10000(2) - Alt5000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt5000(2), Alt10000(2), Alt5000(3), Alt10000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 at 7,500 ft gives 0.8 + (1.45 - 0.8) * 0.5 = 1.125.
                TestIndex = Alt5000(3) + ((Alt10000(3) - Alt5000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt5000(3), Alt10000(3), Alt5000(4), Alt10000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 6,500 ft has a fraction of 0.3, giving 0.82 + (1.5 - 0.82) * 0.3 =
                ' 1.024.
                TestIndex = Alt5000(4) + ((Alt10000(4) - Alt5000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt5000(4), Alt10000(4), Alt5000(5), Alt10000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 5,001 ft has a fraction of 0.0002, giving 0.87 + 0.75 * 0.0002 =
                ' 0.87015, just above the 0.87 read at exactly 5,000 ft.
                TestIndex = Alt5000(5) + ((Alt10000(5) - Alt5000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt5000(5), Alt10000(5), Alt5000(6), Alt10000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 7,000 ft has a fraction of 0.4, giving 0.92 + (1.72 - 0.92) * 0.4 =
                ' 1.24.
                TestIndex = Alt5000(6) + ((Alt10000(6) - Alt5000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt5000(6), Alt10000(6), Alt5000(7), Alt10000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                ' Weight 34 at 9,999 ft gives 1.0 + 0.82 * 0.9998 = 1.819836, just under the 1.82
                ' read at exactly 10,000 ft.
                TestIndex = Alt5000(7) + ((Alt10000(7) - Alt5000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt5000(7), Alt10000(7), Alt5000(8), Alt10000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 8,500 ft has a fraction of 0.7, giving 1.05 + (1.95 - 1.05) * 0.7 =
                ' 1.68.
                TestIndex = Alt5000(8) + ((Alt10000(8) - Alt5000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt5000(8), Alt10000(8), Alt5000(9), Alt10000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt5000(9) + ((Alt10000(9) - Alt5000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt5000(9), Alt10000(9), Alt5000(10), Alt10000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 7,500 ft gives 1.2 + (2.18 - 1.2) * 0.5 = 1.69.
                TestIndex = Alt5000(10) + ((Alt10000(10) - Alt5000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt5000(10), Alt10000(10), Alt5000(11), Alt10000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt5000(11) + ((Alt10000(11) - Alt5000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt5000(11), Alt10000(11), Alt5000(12), Alt10000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                ' Weight 44 at 6,000 ft gives 1.3 + (2.4 - 1.3) * 0.2 = 1.52.
                TestIndex = Alt5000(12) + ((Alt10000(12) - Alt5000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt5000(12), Alt10000(12), Alt5000(13), Alt10000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt5000(13) + ((Alt10000(13) - Alt5000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 1.38 and 2.5 at weight 46, then 1.41 and 2.61 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt5000(13), Alt10000(13), Alt5000(14), Alt10000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' For example, at 7,500 ft the fraction is 0.5, giving 1.41 + (2.61 - 1.41) * 0.5
                ' = 2.01.
                TestIndex = Alt5000(14) + ((Alt10000(14) - Alt5000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 10000 Then
            ' Exact 10,000 ft reads only the Alt10000 row.
            If GrossWeight = 20 Then
                ' Returns 1.1 as stored for every input from 19,500 to 20,500.
                TestIndex = Alt10000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For example, weight 21 gives (21 - 20) / 2 = 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 1.1 - (1.1 - 1.21) * 0.5 = 1.155.
                TestIndex = Alt10000(0) - ((Alt10000(0) - Alt10000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt10000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                ' For example, weight 23 gives 1.21 - (1.21 - 1.4) * 0.5 = 1.305.
                TestIndex = Alt10000(1) - ((Alt10000(1) - Alt10000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt10000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                ' Weight 25 gives 1.4 - (1.4 - 1.45) * 0.5 = 1.425.
                TestIndex = Alt10000(2) - ((Alt10000(2) - Alt10000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt10000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt10000(3) - ((Alt10000(3) - Alt10000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt10000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                ' Weight 29 gives 1.5 - (1.5 - 1.62) * 0.5 = 1.56.
                TestIndex = Alt10000(4) - ((Alt10000(4) - Alt10000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt10000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                TestIndex = Alt10000(5) - ((Alt10000(5) - Alt10000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt10000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                ' Weight 33 gives 1.72 - (1.72 - 1.82) * 0.5 = 1.77.
                TestIndex = Alt10000(6) - ((Alt10000(6) - Alt10000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt10000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt10000(7) - ((Alt10000(7) - Alt10000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt10000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                ' Weight 37 gives 1.95 - (1.95 - 2.05) * 0.5 = 2.0.
                TestIndex = Alt10000(8) - ((Alt10000(8) - Alt10000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt10000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt10000(9) - ((Alt10000(9) - Alt10000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt10000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                ' Weight 41 gives 2.18 - (2.18 - 2.28) * 0.5 = 2.23.
                TestIndex = Alt10000(10) - ((Alt10000(10) - Alt10000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt10000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt10000(11) - ((Alt10000(11) - Alt10000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt10000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                ' Weight 45 gives 2.4 - (2.4 - 2.5) * 0.5 = 2.45.
                TestIndex = Alt10000(12) - ((Alt10000(12) - Alt10000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt10000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' Weight 47 gives 2.5 - (2.5 - 2.61) * 0.5 = 2.555.
                TestIndex = Alt10000(13) - ((Alt10000(13) - Alt10000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt10000(14)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' For example, 12,500 ft gives (12500 - 10000) / 5000 = 0.5.
            Dim CruiseAltDiff = (CruiseAlt - 10000) / (5000)
            ' At weight 20 the climb across this band is 1.62 - 1.1 = 0.52, so each 1,000 ft adds
            ' 0.104.
            If GrossWeight = 20 Then
                ' Weight 20 at 11,000 ft gives 1.1 + 0.52 * 0.2 = 1.204.
                TestIndex = Alt10000(0) + ((Alt15000(0) - Alt10000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt10000(0), Alt15000(0), Alt10000(1), Alt15000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                ' Weight 22 at 11,000 ft gives 1.21 + (1.82 - 1.21) * 0.2 = 1.332.
                TestIndex = Alt10000(1) + ((Alt15000(1) - Alt10000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt10000(1), Alt15000(1), Alt10000(2), Alt15000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' At 12,500 ft and weight 24: 1.4 + (1.95 - 1.4) * 0.5 = 1.675.
                TestIndex = Alt10000(2) + ((Alt15000(2) - Alt10000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt10000(2), Alt15000(2), Alt10000(3), Alt15000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt10000(3) + ((Alt15000(3) - Alt10000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt10000(3), Alt15000(3), Alt10000(4), Alt15000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 14,000 ft gives 1.5 + (2.19 - 1.5) * 0.8 = 2.052.
                TestIndex = Alt10000(4) + ((Alt15000(4) - Alt10000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt10000(4), Alt15000(4), Alt10000(5), Alt15000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt10000(5) + ((Alt15000(5) - Alt10000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt10000(5), Alt15000(5), Alt10000(6), Alt15000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt10000(6) + ((Alt15000(6) - Alt10000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt10000(6), Alt15000(6), Alt10000(7), Alt15000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt10000(7) + ((Alt15000(7) - Alt10000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt10000(7), Alt15000(7), Alt10000(8), Alt15000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 at 12,500 ft gives 1.95 + (2.82 - 1.95) * 0.5 = 2.385.
                TestIndex = Alt10000(8) + ((Alt15000(8) - Alt10000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt10000(8), Alt15000(8), Alt10000(9), Alt15000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt10000(9) + ((Alt15000(9) - Alt10000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt10000(9), Alt15000(9), Alt10000(10), Alt15000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt10000(10) + ((Alt15000(10) - Alt10000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt10000(10), Alt15000(10), Alt10000(11), Alt15000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 13,000 ft has a fraction of 0.6, giving 2.28 + (3.3 - 2.28) * 0.6 =
                ' 2.892.
                TestIndex = Alt10000(11) + ((Alt15000(11) - Alt10000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt10000(11), Alt15000(11), Alt10000(12), Alt15000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt10000(12) + ((Alt15000(12) - Alt10000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt10000(12), Alt15000(12), Alt10000(13), Alt15000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt10000(13) + ((Alt15000(13) - Alt10000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 2.5 and 3.62 at weight 46, then 2.61 and 3.8 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt10000(13), Alt15000(13), Alt10000(14), Alt15000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 12,500 ft and weight 48: 2.61 + (3.8 - 2.61) * 0.5 = 3.205.
                TestIndex = Alt10000(14) + ((Alt15000(14) - Alt10000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 15000 Then
            If GrossWeight = 20 Then
                ' Returns 1.62 unchanged. The band below approaches this value at 14,999 ft
                ' without reaching it.
                TestIndex = Alt15000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The fraction is 0.5 for the only weight that reaches this branch, 21.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 1.62 - (1.62 - 1.82) * 0.5 = 1.72.
                TestIndex = Alt15000(0) - ((Alt15000(0) - Alt15000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt15000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                ' Weight 23 gives 1.82 - (1.82 - 1.95) * 0.5 = 1.885.
                TestIndex = Alt15000(1) - ((Alt15000(1) - Alt15000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt15000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                TestIndex = Alt15000(2) - ((Alt15000(2) - Alt15000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt15000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt15000(3) - ((Alt15000(3) - Alt15000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt15000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                ' Weight 29 gives 2.19 - (2.19 - 2.32) * 0.5 = 2.255.
                TestIndex = Alt15000(4) - ((Alt15000(4) - Alt15000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt15000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                TestIndex = Alt15000(5) - ((Alt15000(5) - Alt15000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt15000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                ' Weight 33 gives 2.5 - (2.5 - 2.62) * 0.5 = 2.56.
                TestIndex = Alt15000(6) - ((Alt15000(6) - Alt15000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt15000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt15000(7) - ((Alt15000(7) - Alt15000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt15000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                ' Weight 37 gives 2.82 - (2.82 - 2.98) * 0.5 = 2.9.
                TestIndex = Alt15000(8) - ((Alt15000(8) - Alt15000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt15000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt15000(9) - ((Alt15000(9) - Alt15000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt15000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                ' Weight 41 gives 3.1 - (3.1 - 3.3) * 0.5 = 3.2.
                TestIndex = Alt15000(10) - ((Alt15000(10) - Alt15000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt15000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt15000(11) - ((Alt15000(11) - Alt15000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt15000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                ' Weight 45 gives 3.45 - (3.45 - 3.62) * 0.5 = 3.535.
                TestIndex = Alt15000(12) - ((Alt15000(12) - Alt15000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt15000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 3.62 - (3.62 - 3.8) * 0.5 = 3.71.
                TestIndex = Alt15000(13) - ((Alt15000(13) - Alt15000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt15000(14)
            End If

        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' For example, 16,000 ft gives (16000 - 15000) / 5000 = 0.2.
            Dim CruiseAltDiff = (CruiseAlt - 15000) / (5000)
            ' In this band weight 48 gains 0.24 per 1,000 ft and weight 20 gains 0.096, so heavier
            ' weights change faster with altitude here.
            If GrossWeight = 20 Then
                ' At 16,000 ft: 1.62 + (2.1 - 1.62) * 0.2 = 1.716.
                TestIndex = Alt15000(0) + ((Alt20000(0) - Alt15000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt15000(0), Alt20000(0), Alt15000(1), Alt20000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt15000(1) + ((Alt20000(1) - Alt15000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt15000(1), Alt20000(1), Alt15000(2), Alt20000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 17,500 ft gives 1.95 + (2.5 - 1.95) * 0.5 = 2.225.
                TestIndex = Alt15000(2) + ((Alt20000(2) - Alt15000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt15000(2), Alt20000(2), Alt15000(3), Alt20000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt15000(3) + ((Alt20000(3) - Alt15000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt15000(3), Alt20000(3), Alt15000(4), Alt20000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt15000(4) + ((Alt20000(4) - Alt15000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt15000(4), Alt20000(4), Alt15000(5), Alt20000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 18,000 ft has a fraction of 0.6, giving 2.32 + (3.05 - 2.32) * 0.6
                ' = 2.758.
                TestIndex = Alt15000(5) + ((Alt20000(5) - Alt15000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt15000(5), Alt20000(5), Alt15000(6), Alt20000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt15000(6) + ((Alt20000(6) - Alt15000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt15000(6), Alt20000(6), Alt15000(7), Alt20000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt15000(7) + ((Alt20000(7) - Alt15000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt15000(7), Alt20000(7), Alt15000(8), Alt20000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt15000(8) + ((Alt20000(8) - Alt15000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt15000(8), Alt20000(8), Alt15000(9), Alt20000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt15000(9) + ((Alt20000(9) - Alt15000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt15000(9), Alt20000(9), Alt15000(10), Alt20000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 19,000 ft gives 3.1 + (4.1 - 3.1) * 0.8 = 3.9.
                TestIndex = Alt15000(10) + ((Alt20000(10) - Alt15000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt15000(10), Alt20000(10), Alt15000(11), Alt20000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt15000(11) + ((Alt20000(11) - Alt15000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt15000(11), Alt20000(11), Alt15000(12), Alt20000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt15000(12) + ((Alt20000(12) - Alt15000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt15000(12), Alt20000(12), Alt15000(13), Alt20000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt15000(13) + ((Alt20000(13) - Alt15000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 3.62 and 4.75 at weight 46, then 3.8 and 5.0 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt15000(13), Alt20000(13), Alt15000(14), Alt20000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 16,000 ft and weight 48: 3.8 + (5.0 - 3.8) * 0.2 = 4.04.
                TestIndex = Alt15000(14) + ((Alt20000(14) - Alt15000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 20000 Then
            If GrossWeight = 20 Then
                ' Returns 2.1 unchanged.
                TestIndex = Alt20000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 is the only value that reaches this branch, so the fraction is 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 2.1 - (2.1 - 2.3) * 0.5 = 2.2.
                TestIndex = Alt20000(0) - ((Alt20000(0) - Alt20000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt20000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                ' Weight 23 gives 2.3 - (2.3 - 2.5) * 0.5 = 2.4.
                TestIndex = Alt20000(1) - ((Alt20000(1) - Alt20000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt20000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                TestIndex = Alt20000(2) - ((Alt20000(2) - Alt20000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt20000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt20000(3) - ((Alt20000(3) - Alt20000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt20000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                ' Weight 29 gives 2.85 - (2.85 - 3.05) * 0.5 = 2.95.
                TestIndex = Alt20000(4) - ((Alt20000(4) - Alt20000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt20000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                TestIndex = Alt20000(5) - ((Alt20000(5) - Alt20000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt20000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                TestIndex = Alt20000(6) - ((Alt20000(6) - Alt20000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt20000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt20000(7) - ((Alt20000(7) - Alt20000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt20000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                ' Weight 37 gives 3.68 - (3.68 - 3.9) * 0.5 = 3.79.
                TestIndex = Alt20000(8) - ((Alt20000(8) - Alt20000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt20000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt20000(9) - ((Alt20000(9) - Alt20000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt20000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                ' Weight 41 gives 4.1 - (4.1 - 4.3) * 0.5 = 4.2.
                TestIndex = Alt20000(10) - ((Alt20000(10) - Alt20000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt20000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt20000(11) - ((Alt20000(11) - Alt20000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt20000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                ' Weight 45 gives 4.5 - (4.5 - 4.75) * 0.5 = 4.625.
                TestIndex = Alt20000(12) - ((Alt20000(12) - Alt20000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt20000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 4.75 - (4.75 - 5.0) * 0.5 = 4.875.
                TestIndex = Alt20000(13) - ((Alt20000(13) - Alt20000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt20000(14)
            End If

        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' For example, 22,500 ft gives 0.5, and 21,000 ft gives 0.2.
            Dim CruiseAltDiff = (CruiseAlt - 20000) / (5000)
            ' At weight 20 this band climbs from 2.1 to 2.6, which is 0.1 per 1,000 ft.
            If GrossWeight = 20 Then
                TestIndex = Alt20000(0) + ((Alt25000(0) - Alt20000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt20000(0), Alt25000(0), Alt20000(1), Alt25000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt20000(1) + ((Alt25000(1) - Alt20000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt20000(1), Alt25000(1), Alt20000(2), Alt25000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 21,000 ft gives 2.5 + (3.1 - 2.5) * 0.2 = 2.62.
                TestIndex = Alt20000(2) + ((Alt25000(2) - Alt20000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt20000(2), Alt25000(2), Alt20000(3), Alt25000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt20000(3) + ((Alt25000(3) - Alt20000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt20000(3), Alt25000(3), Alt20000(4), Alt25000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt20000(4) + ((Alt25000(4) - Alt20000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt20000(4), Alt25000(4), Alt20000(5), Alt25000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                ' At 22,500 ft and weight 30: 3.05 + (3.75 - 3.05) * 0.5 = 3.4.
                TestIndex = Alt20000(5) + ((Alt25000(5) - Alt20000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt20000(5), Alt25000(5), Alt20000(6), Alt25000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt20000(6) + ((Alt25000(6) - Alt20000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt20000(6), Alt25000(6), Alt20000(7), Alt25000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt20000(7) + ((Alt25000(7) - Alt20000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt20000(7), Alt25000(7), Alt20000(8), Alt25000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt20000(8) + ((Alt25000(8) - Alt20000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt20000(8), Alt25000(8), Alt20000(9), Alt25000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt20000(9) + ((Alt25000(9) - Alt20000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt20000(9), Alt25000(9), Alt20000(10), Alt25000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 24,000 ft gives 4.1 + (5.05 - 4.1) * 0.8 = 4.86.
                TestIndex = Alt20000(10) + ((Alt25000(10) - Alt20000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt20000(10), Alt25000(10), Alt20000(11), Alt25000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt20000(11) + ((Alt25000(11) - Alt20000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt20000(11), Alt25000(11), Alt20000(12), Alt25000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt20000(12) + ((Alt25000(12) - Alt20000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt20000(12), Alt25000(12), Alt20000(13), Alt25000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt20000(13) + ((Alt25000(13) - Alt20000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 4.75 and 5.9 at weight 46, then 5.0 and 6.2 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt20000(13), Alt25000(13), Alt20000(14), Alt25000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 22,500 ft and weight 48: 5.0 + (6.2 - 5.0) * 0.5 = 5.6.
                TestIndex = Alt20000(14) + ((Alt25000(14) - Alt20000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 25000 Then
            If GrossWeight = 20 Then
                ' Returns 2.6 unchanged.
                TestIndex = Alt25000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 gives 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 2.6 - (2.6 - 2.82) * 0.5 = 2.71.
                TestIndex = Alt25000(0) - ((Alt25000(0) - Alt25000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt25000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                ' Weight 23 gives 2.82 - (2.82 - 3.1) * 0.5 = 2.96.
                TestIndex = Alt25000(1) - ((Alt25000(1) - Alt25000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt25000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                TestIndex = Alt25000(2) - ((Alt25000(2) - Alt25000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt25000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt25000(3) - ((Alt25000(3) - Alt25000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt25000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                TestIndex = Alt25000(4) - ((Alt25000(4) - Alt25000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt25000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                ' Weight 31 gives 3.75 - (3.75 - 4.0) * 0.5 = 3.875.
                TestIndex = Alt25000(5) - ((Alt25000(5) - Alt25000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt25000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                TestIndex = Alt25000(6) - ((Alt25000(6) - Alt25000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt25000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt25000(7) - ((Alt25000(7) - Alt25000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt25000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                ' Weight 37 gives 4.5 - (4.5 - 4.8) * 0.5 = 4.65.
                TestIndex = Alt25000(8) - ((Alt25000(8) - Alt25000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt25000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt25000(9) - ((Alt25000(9) - Alt25000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt25000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                TestIndex = Alt25000(10) - ((Alt25000(10) - Alt25000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt25000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                ' Weight 43 gives 5.3 - (5.3 - 5.62) * 0.5 = 5.46, the midpoint of the widest step
                ' in this row.
                TestIndex = Alt25000(11) - ((Alt25000(11) - Alt25000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt25000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                TestIndex = Alt25000(12) - ((Alt25000(12) - Alt25000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt25000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 5.9 - (5.9 - 6.2) * 0.5 = 6.05.
                TestIndex = Alt25000(13) - ((Alt25000(13) - Alt25000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt25000(14)
            End If

        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' For example, 27,000 ft gives (27000 - 25000) / 5000 = 0.4.
            Dim CruiseAltDiff = (CruiseAlt - 25000) / (5000)
            ' At weight 20 this band climbs from 2.6 to 3.05, which is 0.09 per 1,000 ft.
            If GrossWeight = 20 Then
                ' At 27,000 ft: 2.6 + (3.05 - 2.6) * 0.4 = 2.78.
                TestIndex = Alt25000(0) + ((Alt30000(0) - Alt25000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt25000(0), Alt30000(0), Alt25000(1), Alt30000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt25000(1) + ((Alt30000(1) - Alt25000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt25000(1), Alt30000(1), Alt25000(2), Alt30000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt25000(2) + ((Alt30000(2) - Alt25000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt25000(2), Alt30000(2), Alt25000(3), Alt30000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt25000(3) + ((Alt30000(3) - Alt25000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt25000(3), Alt30000(3), Alt25000(4), Alt30000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt25000(4) + ((Alt30000(4) - Alt25000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt25000(4), Alt30000(4), Alt25000(5), Alt30000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 at 26,000 ft gives 3.75 + (4.45 - 3.75) * 0.2 = 3.89.
                TestIndex = Alt25000(5) + ((Alt30000(5) - Alt25000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt25000(5), Alt30000(5), Alt25000(6), Alt30000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt25000(6) + ((Alt30000(6) - Alt25000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt25000(6), Alt30000(6), Alt25000(7), Alt30000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt25000(7) + ((Alt30000(7) - Alt25000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt25000(7), Alt30000(7), Alt25000(8), Alt30000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt25000(8) + ((Alt30000(8) - Alt25000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt25000(8), Alt30000(8), Alt25000(9), Alt30000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt25000(9) + ((Alt30000(9) - Alt25000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt25000(9), Alt30000(9), Alt25000(10), Alt30000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 28,000 ft gives 5.05 + (6.05 - 5.05) * 0.6 = 5.65.
                TestIndex = Alt25000(10) + ((Alt30000(10) - Alt25000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt25000(10), Alt30000(10), Alt25000(11), Alt30000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt25000(11) + ((Alt30000(11) - Alt25000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt25000(11), Alt30000(11), Alt25000(12), Alt30000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt25000(12) + ((Alt30000(12) - Alt25000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt25000(12), Alt30000(12), Alt25000(13), Alt30000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt25000(13) + ((Alt30000(13) - Alt25000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 5.9 and 7.1 at weight 46, then 6.2 and 7.45 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt25000(13), Alt30000(13), Alt25000(14), Alt30000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 27,000 ft and weight 48: 6.2 + (7.45 - 6.2) * 0.4 = 6.7.
                TestIndex = Alt25000(14) + ((Alt30000(14) - Alt25000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 30000 Then
            If GrossWeight = 20 Then
                ' Returns 3.05 unchanged.
                TestIndex = Alt30000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 gives 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 3.05 - (3.05 - 3.3) * 0.5 = 3.175.
                TestIndex = Alt30000(0) - ((Alt30000(0) - Alt30000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt30000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                ' Weight 23 gives 3.3 - (3.3 - 3.65) * 0.5 = 3.475.
                TestIndex = Alt30000(1) - ((Alt30000(1) - Alt30000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt30000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                TestIndex = Alt30000(2) - ((Alt30000(2) - Alt30000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt30000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt30000(3) - ((Alt30000(3) - Alt30000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt30000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                TestIndex = Alt30000(4) - ((Alt30000(4) - Alt30000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt30000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                ' Weight 31 gives 4.45 - (4.45 - 4.75) * 0.5 = 4.6.
                TestIndex = Alt30000(5) - ((Alt30000(5) - Alt30000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt30000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                TestIndex = Alt30000(6) - ((Alt30000(6) - Alt30000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt30000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt30000(7) - ((Alt30000(7) - Alt30000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt30000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                ' Weight 37 gives 5.4 - (5.4 - 5.7) * 0.5 = 5.55.
                TestIndex = Alt30000(8) - ((Alt30000(8) - Alt30000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt30000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt30000(9) - ((Alt30000(9) - Alt30000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt30000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                TestIndex = Alt30000(10) - ((Alt30000(10) - Alt30000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt30000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                ' Weight 43 gives 6.4 - (6.4 - 6.75) * 0.5 = 6.575.
                TestIndex = Alt30000(11) - ((Alt30000(11) - Alt30000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt30000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                TestIndex = Alt30000(12) - ((Alt30000(12) - Alt30000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt30000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 7.1 - (7.1 - 7.45) * 0.5 = 7.275.
                TestIndex = Alt30000(13) - ((Alt30000(13) - Alt30000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt30000(14)
            End If

        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' For example, 32,500 ft gives 0.5.
            Dim CruiseAltDiff = (CruiseAlt - 30000) / (5000)
            ' At weight 20 this band climbs from 3.05 to 3.5, which is 0.09 per 1,000 ft, the same
            ' rate as the band below.
            If GrossWeight = 20 Then
                TestIndex = Alt30000(0) + ((Alt35000(0) - Alt30000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt30000(0), Alt35000(0), Alt30000(1), Alt35000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt30000(1) + ((Alt35000(1) - Alt30000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt30000(1), Alt35000(1), Alt30000(2), Alt35000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 31,000 ft gives 3.65 + (4.2 - 3.65) * 0.2 = 3.76.
                TestIndex = Alt30000(2) + ((Alt35000(2) - Alt30000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt30000(2), Alt35000(2), Alt30000(3), Alt35000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt30000(3) + ((Alt35000(3) - Alt30000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt30000(3), Alt35000(3), Alt30000(4), Alt35000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt30000(4) + ((Alt35000(4) - Alt30000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt30000(4), Alt35000(4), Alt30000(5), Alt35000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt30000(5) + ((Alt35000(5) - Alt30000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt30000(5), Alt35000(5), Alt30000(6), Alt35000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt30000(6) + ((Alt35000(6) - Alt30000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt30000(6), Alt35000(6), Alt30000(7), Alt35000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                ' Weight 34 at 34,000 ft gives 5.1 + (5.92 - 5.1) * 0.8 = 5.756.
                TestIndex = Alt30000(7) + ((Alt35000(7) - Alt30000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt30000(7), Alt35000(7), Alt30000(8), Alt35000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt30000(8) + ((Alt35000(8) - Alt30000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt30000(8), Alt35000(8), Alt30000(9), Alt35000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt30000(9) + ((Alt35000(9) - Alt30000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt30000(9), Alt35000(9), Alt30000(10), Alt35000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' At 32,500 ft and weight 40: 6.05 + (7.12 - 6.05) * 0.5 = 6.585.
                TestIndex = Alt30000(10) + ((Alt35000(10) - Alt30000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt30000(10), Alt35000(10), Alt30000(11), Alt35000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt30000(11) + ((Alt35000(11) - Alt30000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt30000(11), Alt35000(11), Alt30000(12), Alt35000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt30000(12) + ((Alt35000(12) - Alt30000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt30000(12), Alt35000(12), Alt30000(13), Alt35000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt30000(13) + ((Alt35000(13) - Alt30000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 7.1 and 8.43 at weight 46, then 7.45 and 8.9 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt30000(13), Alt35000(13), Alt30000(14), Alt35000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 32,500 ft and weight 48: 7.45 + (8.9 - 7.45) * 0.5 = 8.175.
                TestIndex = Alt30000(14) + ((Alt35000(14) - Alt30000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 35000 Then
            If GrossWeight = 20 Then
                ' Returns 3.5 unchanged.
                TestIndex = Alt35000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 gives 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 3.5 - (3.5 - 3.85) * 0.5 = 3.675.
                TestIndex = Alt35000(0) - ((Alt35000(0) - Alt35000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt35000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                TestIndex = Alt35000(1) - ((Alt35000(1) - Alt35000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt35000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                ' Weight 25 gives 4.2 - (4.2 - 4.5) * 0.5 = 4.35.
                TestIndex = Alt35000(2) - ((Alt35000(2) - Alt35000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt35000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt35000(3) - ((Alt35000(3) - Alt35000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt35000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                TestIndex = Alt35000(4) - ((Alt35000(4) - Alt35000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt35000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                ' Weight 31 gives 5.18 - (5.18 - 5.52) * 0.5 = 5.35.
                TestIndex = Alt35000(5) - ((Alt35000(5) - Alt35000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt35000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                TestIndex = Alt35000(6) - ((Alt35000(6) - Alt35000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt35000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt35000(7) - ((Alt35000(7) - Alt35000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt35000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                TestIndex = Alt35000(8) - ((Alt35000(8) - Alt35000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt35000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                ' Weight 39 gives 6.7 - (6.7 - 7.12) * 0.5 = 6.91.
                TestIndex = Alt35000(9) - ((Alt35000(9) - Alt35000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt35000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                TestIndex = Alt35000(10) - ((Alt35000(10) - Alt35000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt35000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                ' Weight 43 gives 7.55 - (7.55 - 8.0) * 0.5 = 7.775.
                TestIndex = Alt35000(11) - ((Alt35000(11) - Alt35000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt35000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                TestIndex = Alt35000(12) - ((Alt35000(12) - Alt35000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt35000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 8.43 - (8.43 - 8.9) * 0.5 = 8.665.
                TestIndex = Alt35000(13) - ((Alt35000(13) - Alt35000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt35000(14)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' For example, 37,500 ft gives 0.5.
            Dim CruiseAltDiff = (CruiseAlt - 35000) / (5000)
            ' At weight 48 this band climbs from 8.9 to 11.6, which is 0.54 per 1,000 ft. Weight
            ' 20 gains only 0.11 per 1,000 ft.
            If GrossWeight = 20 Then
                ' At 37,500 ft: 3.5 + (4.05 - 3.5) * 0.5 = 3.775.
                TestIndex = Alt35000(0) + ((Alt40000(0) - Alt35000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt35000(0), Alt40000(0), Alt35000(1), Alt40000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt35000(1) + ((Alt40000(1) - Alt35000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt35000(1), Alt40000(1), Alt35000(2), Alt40000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt35000(2) + ((Alt40000(2) - Alt35000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt35000(2), Alt40000(2), Alt35000(3), Alt40000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt35000(3) + ((Alt40000(3) - Alt35000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt35000(3), Alt40000(3), Alt35000(4), Alt40000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                ' Weight 28 at 36,000 ft gives 4.82 + (5.62 - 4.82) * 0.2 = 4.98.
                TestIndex = Alt35000(4) + ((Alt40000(4) - Alt35000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt35000(4), Alt40000(4), Alt35000(5), Alt40000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt35000(5) + ((Alt40000(5) - Alt35000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt35000(5), Alt40000(5), Alt35000(6), Alt40000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt35000(6) + ((Alt40000(6) - Alt35000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt35000(6), Alt40000(6), Alt35000(7), Alt40000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt35000(7) + ((Alt40000(7) - Alt35000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt35000(7), Alt40000(7), Alt35000(8), Alt40000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt35000(8) + ((Alt40000(8) - Alt35000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt35000(8), Alt40000(8), Alt35000(9), Alt40000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt35000(9) + ((Alt40000(9) - Alt35000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt35000(9), Alt40000(9), Alt35000(10), Alt40000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 at 39,000 ft gives 7.12 + (8.68 - 7.12) * 0.8 = 8.368.
                TestIndex = Alt35000(10) + ((Alt40000(10) - Alt35000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                TestIndex = Interpolate(40, 2, GrossWeight, Alt35000(10), Alt40000(10), Alt35000(11), Alt40000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt35000(11) + ((Alt40000(11) - Alt35000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt35000(11), Alt40000(11), Alt35000(12), Alt40000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt35000(12) + ((Alt40000(12) - Alt35000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt35000(12), Alt40000(12), Alt35000(13), Alt40000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt35000(13) + ((Alt40000(13) - Alt35000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corners here are 8.43 and 10.7 at weight 46, then 8.9 and 11.6 at weight 48.
                TestIndex = Interpolate(46, 2, GrossWeight, Alt35000(13), Alt40000(13), Alt35000(14), Alt40000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 37,500 ft and weight 48: 8.9 + (11.6 - 8.9) * 0.5 = 10.25.
                TestIndex = Alt35000(14) + ((Alt40000(14) - Alt35000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 40000 Then
            If GrossWeight = 20 Then
                ' Returns 4.05 unchanged.
                TestIndex = Alt40000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 gives 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 4.05 - (4.05 - 4.45) * 0.5 = 4.25.
                TestIndex = Alt40000(0) - ((Alt40000(0) - Alt40000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt40000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                TestIndex = Alt40000(1) - ((Alt40000(1) - Alt40000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt40000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                ' Weight 25 gives 4.9 - (4.9 - 5.25) * 0.5 = 5.075.
                TestIndex = Alt40000(2) - ((Alt40000(2) - Alt40000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt40000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt40000(3) - ((Alt40000(3) - Alt40000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt40000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                TestIndex = Alt40000(4) - ((Alt40000(4) - Alt40000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt40000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                TestIndex = Alt40000(5) - ((Alt40000(5) - Alt40000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt40000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                ' Weight 33 gives 6.52 - (6.52 - 7.05) * 0.5 = 6.785.
                TestIndex = Alt40000(6) - ((Alt40000(6) - Alt40000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt40000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt40000(7) - ((Alt40000(7) - Alt40000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt40000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                TestIndex = Alt40000(8) - ((Alt40000(8) - Alt40000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt40000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                TestIndex = Alt40000(9) - ((Alt40000(9) - Alt40000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt40000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                ' Weight 41 gives 8.68 - (8.68 - 9.3) * 0.5 = 8.99.
                TestIndex = Alt40000(10) - ((Alt40000(10) - Alt40000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt40000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt40000(11) - ((Alt40000(11) - Alt40000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt40000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                ' Weight 45 gives 10.0 - (10.0 - 10.7) * 0.5 = 10.35.
                TestIndex = Alt40000(12) - ((Alt40000(12) - Alt40000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt40000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' For example, weight 47 gives 10.7 - (10.7 - 11.6) * 0.5 = 11.15.
                TestIndex = Alt40000(13) - ((Alt40000(13) - Alt40000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt40000(14)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' For example, 42,500 ft gives 0.5. The upper row is flat from weight 40 on, so at
            ' those weights only the Alt40000 side changes with weight.
            Dim CruiseAltDiff = (CruiseAlt - 40000) / (5000)
            ' At weight 20 this band climbs from 4.05 to 4.7, which is 0.13 per 1,000 ft.
            If GrossWeight = 20 Then
                TestIndex = Alt40000(0) + ((Alt45000(0) - Alt40000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt40000(0), Alt45000(0), Alt40000(1), Alt45000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt40000(1) + ((Alt45000(1) - Alt40000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt40000(1), Alt45000(1), Alt40000(2), Alt45000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 at 41,000 ft gives 4.9 + (5.7 - 4.9) * 0.2 = 5.06.
                TestIndex = Alt40000(2) + ((Alt45000(2) - Alt40000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt40000(2), Alt45000(2), Alt40000(3), Alt45000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt40000(3) + ((Alt45000(3) - Alt40000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt40000(3), Alt45000(3), Alt40000(4), Alt45000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt40000(4) + ((Alt45000(4) - Alt40000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt40000(4), Alt45000(4), Alt40000(5), Alt45000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt40000(5) + ((Alt45000(5) - Alt40000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                TestIndex = Interpolate(30, 2, GrossWeight, Alt40000(5), Alt45000(5), Alt40000(6), Alt45000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt40000(6) + ((Alt45000(6) - Alt40000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                TestIndex = Interpolate(32, 2, GrossWeight, Alt40000(6), Alt45000(6), Alt40000(7), Alt45000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt40000(7) + ((Alt45000(7) - Alt40000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt40000(7), Alt45000(7), Alt40000(8), Alt45000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt40000(8) + ((Alt45000(8) - Alt40000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt40000(8), Alt45000(8), Alt40000(9), Alt45000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt40000(9) + ((Alt45000(9) - Alt40000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt40000(9), Alt45000(9), Alt40000(10), Alt45000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' At 42,500 ft and weight 40: 8.68 + (11.9 - 8.68) * 0.5 = 10.29.
                TestIndex = Alt40000(10) + ((Alt45000(10) - Alt40000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' The corners here are 8.68 and 11.9 at weight 40, then 9.3 and 11.9 at weight 42.
                ' Both upper-altitude corners are equal.
                TestIndex = Interpolate(40, 2, GrossWeight, Alt40000(10), Alt45000(10), Alt40000(11), Alt45000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 at 44,000 ft gives 9.3 + (11.9 - 9.3) * 0.8 = 11.38.
                TestIndex = Alt40000(11) + ((Alt45000(11) - Alt40000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt40000(11), Alt45000(11), Alt40000(12), Alt45000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt40000(12) + ((Alt45000(12) - Alt40000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt40000(12), Alt45000(12), Alt40000(13), Alt45000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                ' Weight 46 at 42,500 ft gives 10.7 + (11.9 - 10.7) * 0.5 = 11.3.
                TestIndex = Alt40000(13) + ((Alt45000(13) - Alt40000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                TestIndex = Interpolate(46, 2, GrossWeight, Alt40000(13), Alt45000(13), Alt40000(14), Alt45000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 42,500 ft and weight 48: 11.6 + (11.9 - 11.6) * 0.5 = 11.75.
                TestIndex = Alt40000(14) + ((Alt45000(14) - Alt40000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 45000 Then
            If GrossWeight = 20 Then
                ' Returns 4.7 unchanged.
                TestIndex = Alt45000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 gives 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 4.7 - (4.7 - 5.15) * 0.5 = 4.925.
                TestIndex = Alt45000(0) - ((Alt45000(0) - Alt45000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt45000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                TestIndex = Alt45000(1) - ((Alt45000(1) - Alt45000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt45000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                TestIndex = Alt45000(2) - ((Alt45000(2) - Alt45000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt45000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt45000(3) - ((Alt45000(3) - Alt45000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt45000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                TestIndex = Alt45000(4) - ((Alt45000(4) - Alt45000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt45000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                ' Weight 31 gives 7.3 - (7.3 - 7.9) * 0.5 = 7.6.
                TestIndex = Alt45000(5) - ((Alt45000(5) - Alt45000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt45000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                TestIndex = Alt45000(6) - ((Alt45000(6) - Alt45000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt45000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                ' Weight 35 gives 8.7 - (8.7 - 9.5) * 0.5 = 9.1.
                TestIndex = Alt45000(7) - ((Alt45000(7) - Alt45000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt45000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                TestIndex = Alt45000(8) - ((Alt45000(8) - Alt45000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt45000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                ' For example, weight 39 gives 10.5 - (10.5 - 11.9) * 0.5 = 11.2.
                TestIndex = Alt45000(9) - ((Alt45000(9) - Alt45000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt45000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                ' The two columns are equal here, so weight 41 returns 11.9. The same holds for
                ' every between-branch after this one.
                TestIndex = Alt45000(10) - ((Alt45000(10) - Alt45000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt45000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt45000(11) - ((Alt45000(11) - Alt45000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt45000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                TestIndex = Alt45000(12) - ((Alt45000(12) - Alt45000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt45000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                ' Both columns are 11.9, so weight 47 returns 11.9, the same as weights 40 to 48.
                TestIndex = Alt45000(13) - ((Alt45000(13) - Alt45000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                TestIndex = Alt45000(14)
            End If

        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' For example, 47,500 ft gives 0.5. From weight 32 up the 50,000 ft row is flat at
            ' 11.15, and from weight 40 up the 45,000 ft row is flat at 11.9.
            Dim CruiseAltDiff = (CruiseAlt - 45000) / (5000)
            ' Below weight 40 the upper row is the larger one, so results here rise with altitude.
            ' From weight 40 on they fall, because the 45,000 ft entries exceed the 50,000 ft
            ' ones.
            If GrossWeight = 20 Then
                ' At 47,500 ft: 4.7 + (5.4 - 4.7) * 0.5 = 5.05.
                TestIndex = Alt45000(0) + ((Alt50000(0) - Alt45000(0)) * CruiseAltDiff)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                TestIndex = Interpolate(20, 2, GrossWeight, Alt45000(0), Alt50000(0), Alt45000(1), Alt50000(1), CruiseAltDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt45000(1) + ((Alt50000(1) - Alt45000(1)) * CruiseAltDiff)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                TestIndex = Interpolate(22, 2, GrossWeight, Alt45000(1), Alt50000(1), Alt45000(2), Alt50000(2), CruiseAltDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt45000(2) + ((Alt50000(2) - Alt45000(2)) * CruiseAltDiff)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                TestIndex = Interpolate(24, 2, GrossWeight, Alt45000(2), Alt50000(2), Alt45000(3), Alt50000(3), CruiseAltDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt45000(3) + ((Alt50000(3) - Alt45000(3)) * CruiseAltDiff)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                TestIndex = Interpolate(26, 2, GrossWeight, Alt45000(3), Alt50000(3), Alt45000(4), Alt50000(4), CruiseAltDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt45000(4) + ((Alt50000(4) - Alt45000(4)) * CruiseAltDiff)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                TestIndex = Interpolate(28, 2, GrossWeight, Alt45000(4), Alt50000(4), Alt45000(5), Alt50000(5), CruiseAltDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt45000(5) + ((Alt50000(5) - Alt45000(5)) * CruiseAltDiff)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                ' The corners here are 7.3 and 9.4 at weight 30, then 7.9 and 11.15 at weight 32.
                ' The second pair spans the 1.75 jump in the top row.
                TestIndex = Interpolate(30, 2, GrossWeight, Alt45000(5), Alt50000(5), Alt45000(6), Alt50000(6), CruiseAltDiff)
            ElseIf GrossWeight = 32 Then
                ' Weight 32 at 47,500 ft gives 7.9 + (11.15 - 7.9) * 0.5 = 9.525.
                TestIndex = Alt45000(6) + ((Alt50000(6) - Alt45000(6)) * CruiseAltDiff)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' The corners here are 7.9 and 11.15 at weight 32, then 8.7 and 11.15 at weight
                ' 34. Both upper-altitude corners are equal.
                TestIndex = Interpolate(32, 2, GrossWeight, Alt45000(6), Alt50000(6), Alt45000(7), Alt50000(7), CruiseAltDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt45000(7) + ((Alt50000(7) - Alt45000(7)) * CruiseAltDiff)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                TestIndex = Interpolate(34, 2, GrossWeight, Alt45000(7), Alt50000(7), Alt45000(8), Alt50000(8), CruiseAltDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt45000(8) + ((Alt50000(8) - Alt45000(8)) * CruiseAltDiff)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                TestIndex = Interpolate(36, 2, GrossWeight, Alt45000(8), Alt50000(8), Alt45000(9), Alt50000(9), CruiseAltDiff)
            ElseIf GrossWeight = 38 Then
                ' Weight 38 at 46,000 ft gives 10.5 + (11.15 - 10.5) * 0.2 = 10.63.
                TestIndex = Alt45000(9) + ((Alt50000(9) - Alt45000(9)) * CruiseAltDiff)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                TestIndex = Interpolate(38, 2, GrossWeight, Alt45000(9), Alt50000(9), Alt45000(10), Alt50000(10), CruiseAltDiff)
            ElseIf GrossWeight = 40 Then
                ' At 47,500 ft and weight 40: 11.9 + (11.15 - 11.9) * 0.5 = 11.525. The upper row
                ' is the smaller one here, so the term being added is negative.
                TestIndex = Alt45000(10) + ((Alt50000(10) - Alt45000(10)) * CruiseAltDiff)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' Both corner pairs passed here hold the same numbers, 11.9 and 11.15. So the
                ' lower-weight and higher-weight arguments are identical.
                TestIndex = Interpolate(40, 2, GrossWeight, Alt45000(10), Alt50000(10), Alt45000(11), Alt50000(11), CruiseAltDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt45000(11) + ((Alt50000(11) - Alt45000(11)) * CruiseAltDiff)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                TestIndex = Interpolate(42, 2, GrossWeight, Alt45000(11), Alt50000(11), Alt45000(12), Alt50000(12), CruiseAltDiff)
            ElseIf GrossWeight = 44 Then
                ' Weight 44 at 49,000 ft gives 11.9 + (11.15 - 11.9) * 0.8 = 11.3.
                TestIndex = Alt45000(12) + ((Alt50000(12) - Alt45000(12)) * CruiseAltDiff)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                TestIndex = Interpolate(44, 2, GrossWeight, Alt45000(12), Alt50000(12), Alt45000(13), Alt50000(13), CruiseAltDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt45000(13) + ((Alt50000(13) - Alt45000(13)) * CruiseAltDiff)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                TestIndex = Interpolate(46, 2, GrossWeight, Alt45000(13), Alt50000(13), Alt45000(14), Alt50000(14), CruiseAltDiff)
            ElseIf GrossWeight = 48 Then
                ' At 47,500 ft and weight 48: 11.9 + (11.15 - 11.9) * 0.5 = 11.525, the same as at
                ' weight 40, since both rows are flat there.
                TestIndex = Alt45000(14) + ((Alt50000(14) - Alt45000(14)) * CruiseAltDiff)
            End If

        ElseIf CruiseAlt = 50000 Then
            If GrossWeight = 20 Then
                ' Returns 5.4 unchanged.
                TestIndex = Alt50000(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Weight 21 gives 0.5.
                Dim GrossWeightDiff = (GrossWeight - 20) / (2)
                ' With that fraction: 5.4 - (5.4 - 6.0) * 0.5 = 5.7.
                TestIndex = Alt50000(0) - ((Alt50000(0) - Alt50000(1)) * GrossWeightDiff)
            ElseIf GrossWeight = 22 Then
                TestIndex = Alt50000(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim GrossWeightDiff = (GrossWeight - 22) / (2)
                TestIndex = Alt50000(1) - ((Alt50000(1) - Alt50000(2)) * GrossWeightDiff)
            ElseIf GrossWeight = 24 Then
                TestIndex = Alt50000(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim GrossWeightDiff = (GrossWeight - 24) / (2)
                TestIndex = Alt50000(2) - ((Alt50000(2) - Alt50000(3)) * GrossWeightDiff)
            ElseIf GrossWeight = 26 Then
                TestIndex = Alt50000(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim GrossWeightDiff = (GrossWeight - 26) / (2)
                TestIndex = Alt50000(3) - ((Alt50000(3) - Alt50000(4)) * GrossWeightDiff)
            ElseIf GrossWeight = 28 Then
                TestIndex = Alt50000(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim GrossWeightDiff = (GrossWeight - 28) / (2)
                ' Weight 29 gives 8.25 - (8.25 - 9.4) * 0.5 = 8.825.
                TestIndex = Alt50000(4) - ((Alt50000(4) - Alt50000(5)) * GrossWeightDiff)
            ElseIf GrossWeight = 30 Then
                TestIndex = Alt50000(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim GrossWeightDiff = (GrossWeight - 30) / (2)
                ' For example, weight 31 gives 9.4 - (9.4 - 11.15) * 0.5 = 10.275.
                TestIndex = Alt50000(5) - ((Alt50000(5) - Alt50000(6)) * GrossWeightDiff)
            ElseIf GrossWeight = 32 Then
                TestIndex = Alt50000(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim GrossWeightDiff = (GrossWeight - 32) / (2)
                ' From weight 32 upward both neighbouring columns hold 11.15, so this branch and
                ' every later one at 50,000 ft return 11.15.
                TestIndex = Alt50000(6) - ((Alt50000(6) - Alt50000(7)) * GrossWeightDiff)
            ElseIf GrossWeight = 34 Then
                TestIndex = Alt50000(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim GrossWeightDiff = (GrossWeight - 34) / (2)
                TestIndex = Alt50000(7) - ((Alt50000(7) - Alt50000(8)) * GrossWeightDiff)
            ElseIf GrossWeight = 36 Then
                TestIndex = Alt50000(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim GrossWeightDiff = (GrossWeight - 36) / (2)
                TestIndex = Alt50000(8) - ((Alt50000(8) - Alt50000(9)) * GrossWeightDiff)
            ElseIf GrossWeight = 38 Then
                TestIndex = Alt50000(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim GrossWeightDiff = (GrossWeight - 38) / (2)
                ' Weight 39 gives 11.15 - (11.15 - 11.15) * 0.5 = 11.15. Weight 39 at 45,000 ft
                ' gave 11.2, so here the result falls slightly with altitude.
                TestIndex = Alt50000(9) - ((Alt50000(9) - Alt50000(10)) * GrossWeightDiff)
            ElseIf GrossWeight = 40 Then
                TestIndex = Alt50000(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim GrossWeightDiff = (GrossWeight - 40) / (2)
                TestIndex = Alt50000(10) - ((Alt50000(10) - Alt50000(11)) * GrossWeightDiff)
            ElseIf GrossWeight = 42 Then
                TestIndex = Alt50000(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim GrossWeightDiff = (GrossWeight - 42) / (2)
                TestIndex = Alt50000(11) - ((Alt50000(11) - Alt50000(12)) * GrossWeightDiff)
            ElseIf GrossWeight = 44 Then
                TestIndex = Alt50000(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim GrossWeightDiff = (GrossWeight - 44) / (2)
                TestIndex = Alt50000(12) - ((Alt50000(12) - Alt50000(13)) * GrossWeightDiff)
            ElseIf GrossWeight = 46 Then
                TestIndex = Alt50000(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim GrossWeightDiff = (GrossWeight - 46) / (2)
                TestIndex = Alt50000(13) - ((Alt50000(13) - Alt50000(14)) * GrossWeightDiff)
            ElseIf GrossWeight = 48 Then
                ' Returns 11.15 for every input from 47,500 to 48,500. At 45,000 ft the same
                ' weight reads 11.9.
                TestIndex = Alt50000(14)
            End If
        Else
            ' Reached for any altitude below 0 or above 50,000 ft, for example -100 or 50,001.
            ' 50,000 itself is handled just above.
            TestIndex = 0
        End If
        ' Returns 0 when no branch assigned a value, as well as for the 0 ft case and for any
        ' weight below 20 or above 48 at an in-range altitude.
        Return TestIndex
    End Function

End Class
