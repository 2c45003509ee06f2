' Turns a gross weight and a cruise altitude into one value read from a fixed grid of eleven
' altitude rows (sea level to 50000 ft in 5000 ft steps) by eleven weight columns (16000 to 36000
' lb in 2000 lb steps). MilFuelIndex rebuilds the grid as local arrays on every call, so nothing
' is kept between calls or shared with other members of the class. An altitude that sits exactly
' on a row is read from that row, with a halfway blend between two columns for an odd thousand of
' weight. An altitude between two rows is blended linearly by altitude fraction at even weights.
' At odd weights it is handed, with the four surrounding entries, to the class's Interpolate
' method. Inputs that fall off the grid come back as 0 rather than raising an error.
Partial Public Class clsPW200

    ''' <summary>
    ''' Returns the grid value for GrossWeight and CruiseAlt (feet). GrossWeight is taken in pounds
    ''' because the code divides it by 1000, so 24000 becomes 24; a value already in thousands, such
    ''' as 24, rounds to 0, matches no weight branch and returns 0. The result is also 0 at an
    ''' altitude of 0, below 0 or above 50000, and for a rounded weight below 16 or above 36. A
    ''' caller cannot tell these cases from a genuine zero entry. Example: 24000 lb at 30000 ft
    ''' returns the stored 4.68.
    ''' </summary>
    Public Function MilFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        'this subroutine calculates the mil fuel flow rate for take off
        'based upon:
        '   the gross weight of the A/C
        'it requires:
        '   gross weight (thousand lbs)
        '   midflt cruise altitude (feet)

        'CONSTANTS
        Dim G0FT(), G5FT(), G10FT(), G15FT(), G20FT(), G25FT(), G30FT(), G35FT(), G40FT(), G45FT(), G50FT() As Double
        ' Holds a fraction from 0 up to 1, but with two meanings. In the between-rows sections it
        ' is how far CruiseAlt lies above the lower 5000 ft row. In the exact-altitude sections it
        ' is reused as how far the weight lies past the lower 2000 lb column. Every branch that
        ' reads it assigns it first, so no value carries over from one meaning to the other within
        ' a call.
        Dim Altitude As Double
        ' Starts at 0, the Double default, and stays there whenever no branch assigns it. That is
        ' how every off-grid input ends up returning 0 without any explicit check.
        Dim Value As Double

        ' ReDim with an upper bound of 10 gives eleven elements, indexes 0 to 10. Index i holds
        ' the entry for 16000 + 2000 * i lb, as the weight branches below show: 16 reads index 0,
        ' 18 reads index 1, and 36 reads index 10. Adding a weight column would mean enlarging all
        ' eleven arrays and adding matching branches to every altitude section.
        ReDim G0FT(10)
        ReDim G5FT(10)
        ReDim G10FT(10)
        ReDim G15FT(10)
        ReDim G20FT(10)
        ReDim G25FT(10)
        ReDim G30FT(10)
        ReDim G35FT(10)
        ReDim G40FT(10)
        ReDim G45FT(10)
        ReDim G50FT(10)

        ' The sea-level row is all zero. It is still read by the section below 5000 ft as the
        ' lower row, so there the result is the 5000 ft entry scaled by CruiseAlt / 5000.
        G0FT(0) = 0                 'AT SEA LEVEL
        G0FT(1) = 0
        G0FT(2) = 0
        G0FT(3) = 0
        G0FT(4) = 0
        G0FT(5) = 0
        G0FT(6) = 0
        G0FT(7) = 0
        G0FT(8) = 0
        G0FT(9) = 0
        G0FT(10) = 0

        ' Every row is non-decreasing from index 0 to index 10, and every column is non-decreasing
        ' from one altitude row to the next. The inline blends below therefore always land between
        ' the two entries they combine, and the whole grid stays within 0 to 13. At 5000 ft the
        ' spread is narrow, from 0.5 at 16000 lb to 1.35 at 36000 lb.
        G5FT(0) = 0.5             'AT 5000 FT
        G5FT(1) = 0.65
        G5FT(2) = 0.8
        G5FT(3) = 0.9
        G5FT(4) = 1
        G5FT(5) = 1.08
        G5FT(6) = 1.13
        G5FT(7) = 1.2
        G5FT(8) = 1.25
        G5FT(9) = 1.3
        G5FT(10) = 1.35

        ' Entries are plain literals keyed by position. Changing one alters results in three
        ' places: the exact-altitude section for that row, the interval section just below it
        ' (where it is the upper row) and the interval just above it (where it is the lower row).
        G10FT(0) = 1.1              'AT 10000 FT
        G10FT(1) = 1.28
        G10FT(2) = 1.4
        G10FT(3) = 1.62
        G10FT(4) = 1.8
        G10FT(5) = 1.95
        G10FT(6) = 2.12
        G10FT(7) = 2.24
        G10FT(8) = 2.33
        G10FT(9) = 2.5
        G10FT(10) = 2.65

        G15FT(0) = 1.7            'AT 15000 FT
        G15FT(1) = 1.93
        G15FT(2) = 2.2
        G15FT(3) = 2.4
        G15FT(4) = 2.65
        G15FT(5) = 2.83
        G15FT(6) = 3.03
        G15FT(7) = 3.31
        G15FT(8) = 3.6
        G15FT(9) = 3.8
        G15FT(10) = 4.1

        ' Along the 20000 ft row, neighbouring columns differ by 0.25 to 0.4. That is the largest
        ' change an odd-weight blend at this altitude can move away from the even-weight entry
        ' beneath it.
        G20FT(0) = 2.2           'AT 20000 FT
        G20FT(1) = 2.5
        G20FT(2) = 2.75
        G20FT(3) = 3.03
        G20FT(4) = 3.3
        G20FT(5) = 3.6
        G20FT(6) = 3.9
        G20FT(7) = 4.25
        G20FT(8) = 4.6
        G20FT(9) = 4.9
        G20FT(10) = 5.3

        G25FT(0) = 2.75          'AT 25000 FT
        G25FT(1) = 3.0
        G25FT(2) = 3.28
        G25FT(3) = 3.6
        G25FT(4) = 3.9
        G25FT(5) = 4.3
        G25FT(6) = 4.7
        G25FT(7) = 5.1
        G25FT(8) = 5.5
        G25FT(9) = 5.9
        G25FT(10) = 6.4

        G30FT(0) = 3.25          'AT 30000 FT
        G30FT(1) = 3.55
        G30FT(2) = 3.8
        G30FT(3) = 4.2
        G30FT(4) = 4.68
        G30FT(5) = 5.1
        G30FT(6) = 5.6
        G30FT(7) = 6.1
        G30FT(8) = 6.6
        G30FT(9) = 7.1
        G30FT(10) = 7.7

        ' The 35000 ft row is the last whose top entry stays below 13. Its 9.25 at index 10 is
        ' blended with the 40000 ft row's 13 in the 37500 ft example further down.
        G35FT(0) = 3.7           'AT 35000 FT
        G35FT(1) = 4
        G35FT(2) = 4.33
        G35FT(3) = 4.8
        G35FT(4) = 5.3
        G35FT(5) = 5.83
        G35FT(6) = 6.45
        G35FT(7) = 7.13
        G35FT(8) = 7.8
        G35FT(9) = 8.5
        G35FT(10) = 9.25

        ' From 40000 ft the rows climb steeply toward the heavy end: index 9 holds 11.3, and index
        ' 10 reaches 13, the largest value in the grid.
        G40FT(0) = 4.1           'AT 40000 FT
        G40FT(1) = 4.6
        G40FT(2) = 5.1
        G40FT(3) = 5.6
        G40FT(4) = 6.2
        G40FT(5) = 6.81
        G40FT(6) = 7.63
        G40FT(7) = 8.63
        G40FT(8) = 9.8
        G40FT(9) = 11.3
        G40FT(10) = 13

        ' At 45000 ft indexes 7 to 10 all hold 13. Any weight from 30000 lb upward on this row, or
        ' any blend between two of these entries, gives exactly 13.
        G45FT(0) = 4.55           'AT 45000 FT
        G45FT(1) = 5.2
        G45FT(2) = 5.85
        G45FT(3) = 6.75
        G45FT(4) = 7.75
        G45FT(5) = 9.1
        G45FT(6) = 10.7
        G45FT(7) = 13
        G45FT(8) = 13
        G45FT(9) = 13
        G45FT(10) = 13

        ' At 50000 ft the value 13 is already reached at index 4, so from 24000 lb upward this row
        ' gives 13. This is the top row; no altitude above it is handled.
        G50FT(0) = 5.25           'AT 50000 FT
        G50FT(1) = 6.3
        G50FT(2) = 7.6
        G50FT(3) = 9.8
        G50FT(4) = 13
        G50FT(5) = 13
        G50FT(6) = 13
        G50FT(7) = 13
        G50FT(8) = 13
        G50FT(9) = 13
        G50FT(10) = 13

        'CONVERT WEIGHT INTO THOUSANDS OF LBS
        GrossWeight = GrossWeight / 1000

        'LOOK UP VALUES BASED UPON ALTITUDE OF A/C
        If CruiseAlt = 0 Then           'VALUES OBTAINED AT SEA LEVEL
            ' Sea level returns 0 at once without testing the weight, matching the all-zero row.
            ' An off-grid weight such as 50000 lb also gets 0 here, the same as on the grid.
            Value = 0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' Fraction of the way from sea level to 5000 ft. VB's / divides in floating point, so
            ' 2500 ft gives 0.5 instead of 0. The interval tests are strict, so 5000 itself goes
            ' to the exact-row section, and each altitude lands in exactly one section.
            Altitude = (CruiseAlt - 0) / 5000

            ' GrossWeight is now whole thousands. The division produced a Double that was rounded
            ' back into the Integer parameter, with halves going to the even number: 16500 becomes
            ' 16, 17500 becomes 18 and 16600 becomes 17. The same ladder of tests repeats in every
            ' altitude section. A weight below 16 or above 36 matches none of them and leaves
            ' Value at 0.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                ' Even weight: the same column in both rows, blended by the altitude fraction. At
                ' 2500 ft and 16000 lb this is 0 + (0.5 - 0) * 0.5 = 0.25.
                Value = G0FT(0) + (G5FT(0) - G0FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' Odd weight; with an Integer weight the only value strictly between 16 and 18 is
                ' 17. Passes the lower weight 16, the column step 2, the weight, the column-0
                ' entries at the lower and upper rows, the column-1 entries at the same rows, and
                ' the altitude fraction. How these four corners are combined is decided inside
                ' Interpolate.
                Value = Me.Interpolate(16, 2, GrossWeight, G0FT(0), G5FT(0), G0FT(1), G5FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G0FT(1) + (G5FT(1) - G0FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G0FT(1), G5FT(1), G0FT(2), G5FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G0FT(2) + (G5FT(2) - G0FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G0FT(2), G5FT(2), G0FT(3), G5FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G0FT(3) + (G5FT(3) - G0FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G0FT(3), G5FT(3), G0FT(4), G5FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' At 1000 ft (fraction 0.2) and 24000 lb this gives 0 + (1 - 0) * 0.2 = 0.2.
                Value = G0FT(4) + (G5FT(4) - G0FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G0FT(4), G5FT(4), G0FT(5), G5FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G0FT(5) + (G5FT(5) - G0FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G0FT(5), G5FT(5), G0FT(6), G5FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G0FT(6) + (G5FT(6) - G0FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G0FT(6), G5FT(6), G0FT(7), G5FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G0FT(7) + (G5FT(7) - G0FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G0FT(7), G5FT(7), G0FT(8), G5FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G0FT(8) + (G5FT(8) - G0FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G0FT(8), G5FT(8), G0FT(9), G5FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G0FT(9) + (G5FT(9) - G0FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G0FT(9), G5FT(9), G0FT(10), G5FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                ' Last column: at 4000 ft (fraction 0.8) and 36000 lb the result is 1.35 * 0.8 =
                ' 1.08. A weight of 36500 lb rounds to 36 and still lands here, but 37000 lb
                ' passes every test without a match.
                Value = G0FT(10) + (G5FT(10) - G0FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 5000 Then     'VALUES OBTAINED AT 5000 FT
            ' On an exact row no altitude blending is needed, so each branch in this section reads
            ' only the 5000 ft row. Only odd weights need a blend, between two neighbouring
            ' columns of that row.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G5FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' Altitude is reused as the weight fraction between columns 0 and 1. With an
                ' Integer weight only 17 reaches this branch, so the fraction is always 0.5 here
                ' and in every matching branch below.
                Altitude = (GrossWeight - 16) / 2
                ' Written as lower - (lower - upper) * fraction, which equals lower + (upper -
                ' lower) * fraction. For 17000 lb: 0.5 - (0.5 - 0.65) * 0.5 = 0.575, midway
                ' between the two columns.
                Value = G5FT(0) - (G5FT(0) - G5FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G5FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G5FT(1) - (G5FT(1) - G5FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G5FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G5FT(2) - (G5FT(2) - G5FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G5FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G5FT(3) - (G5FT(3) - G5FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G5FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G5FT(4) - (G5FT(4) - G5FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G5FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G5FT(5) - (G5FT(5) - G5FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G5FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G5FT(6) - (G5FT(6) - G5FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G5FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G5FT(7) - (G5FT(7) - G5FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G5FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G5FT(8) - (G5FT(8) - G5FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G5FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G5FT(9) - (G5FT(9) - G5FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                ' 36000 lb reads the last column directly, giving 1.35.
                Value = G5FT(10)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' Fraction above 5000 ft: 7000 ft gives (7000 - 5000) / 5000 = 0.4. The lower row here
            ' is 5000 ft and the upper row is 10000 ft, the same pairing pattern used by every
            ' later interval section.
            Altitude = (CruiseAlt - 5000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G5FT(0) + (G10FT(0) - G5FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' Same call shape as in the section below 5000 ft. The four corners are now 0.5
                ' and 1.1 for column 0 and 0.65 and 1.28 for column 1.
                Value = Me.Interpolate(16, 2, GrossWeight, G5FT(0), G10FT(0), G5FT(1), G10FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G5FT(1) + (G10FT(1) - G5FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G5FT(1), G10FT(1), G5FT(2), G10FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                ' 20000 lb at 7000 ft: 0.8 + (1.4 - 0.8) * 0.4 = 1.04.
                Value = G5FT(2) + (G10FT(2) - G5FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G5FT(2), G10FT(2), G5FT(3), G10FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G5FT(3) + (G10FT(3) - G5FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G5FT(3), G10FT(3), G5FT(4), G10FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G5FT(4) + (G10FT(4) - G5FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G5FT(4), G10FT(4), G5FT(5), G10FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G5FT(5) + (G10FT(5) - G5FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G5FT(5), G10FT(5), G5FT(6), G10FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G5FT(6) + (G10FT(6) - G5FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G5FT(6), G10FT(6), G5FT(7), G10FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G5FT(7) + (G10FT(7) - G5FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G5FT(7), G10FT(7), G5FT(8), G10FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G5FT(8) + (G10FT(8) - G5FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G5FT(8), G10FT(8), G5FT(9), G10FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G5FT(9) + (G10FT(9) - G5FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G5FT(9), G10FT(9), G5FT(10), G10FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                ' 36000 lb at 9000 ft (fraction 0.8): 1.35 + (2.65 - 1.35) * 0.8 = 2.39.
                Value = G5FT(10) + (G10FT(10) - G5FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 10000 Then     'VALUES OBTAINED AT 10000 FT
            ' Exactly 10000 ft reads only the 10000 ft row. For example, 24000 lb gives 1.8.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G10FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                ' 17000 lb: 1.1 - (1.1 - 1.28) * 0.5 = 1.19.
                Value = G10FT(0) - (G10FT(0) - G10FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G10FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G10FT(1) - (G10FT(1) - G10FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G10FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G10FT(2) - (G10FT(2) - G10FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G10FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G10FT(3) - (G10FT(3) - G10FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G10FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G10FT(4) - (G10FT(4) - G10FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G10FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G10FT(5) - (G10FT(5) - G10FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G10FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G10FT(6) - (G10FT(6) - G10FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G10FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G10FT(7) - (G10FT(7) - G10FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G10FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G10FT(8) - (G10FT(8) - G10FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G10FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G10FT(9) - (G10FT(9) - G10FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G10FT(10)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' 12500 ft gives (12500 - 10000) / 5000 = 0.5 between the 10000 ft and 15000 ft rows.
            Altitude = (CruiseAlt - 10000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G10FT(0) + (G15FT(0) - G10FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 12500 ft, the corners passed are 1.1 and 1.7 (column 0) and 1.28
                ' and 1.93 (column 1), with fraction 0.5.
                Value = Me.Interpolate(16, 2, GrossWeight, G10FT(0), G15FT(0), G10FT(1), G15FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G10FT(1) + (G15FT(1) - G10FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G10FT(1), G15FT(1), G10FT(2), G15FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G10FT(2) + (G15FT(2) - G10FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G10FT(2), G15FT(2), G10FT(3), G15FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G10FT(3) + (G15FT(3) - G10FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G10FT(3), G15FT(3), G10FT(4), G15FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 12500 ft: 1.8 + (2.65 - 1.8) * 0.5 = 2.225.
                Value = G10FT(4) + (G15FT(4) - G10FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G10FT(4), G15FT(4), G10FT(5), G15FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G10FT(5) + (G15FT(5) - G10FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G10FT(5), G15FT(5), G10FT(6), G15FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G10FT(6) + (G15FT(6) - G10FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G10FT(6), G15FT(6), G10FT(7), G15FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G10FT(7) + (G15FT(7) - G10FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G10FT(7), G15FT(7), G10FT(8), G15FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G10FT(8) + (G15FT(8) - G10FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G10FT(8), G15FT(8), G10FT(9), G15FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G10FT(9) + (G15FT(9) - G10FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G10FT(9), G15FT(9), G10FT(10), G15FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                ' 36000 lb at 12500 ft: 2.65 + (4.1 - 2.65) * 0.5 = 3.375.
                Value = G10FT(10) + (G15FT(10) - G10FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 15000 Then     'VALUES OBTAINED AT 15000 FT
            ' Exactly 15000 ft reads only the 15000 ft row. For example, 16000 lb gives 1.7.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G15FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G15FT(0) - (G15FT(0) - G15FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G15FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G15FT(1) - (G15FT(1) - G15FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G15FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G15FT(2) - (G15FT(2) - G15FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G15FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G15FT(3) - (G15FT(3) - G15FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G15FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                ' 25000 lb falls between columns 4 and 5: 2.65 - (2.65 - 2.83) * 0.5 = 2.74.
                Value = G15FT(4) - (G15FT(4) - G15FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G15FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G15FT(5) - (G15FT(5) - G15FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G15FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G15FT(6) - (G15FT(6) - G15FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G15FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G15FT(7) - (G15FT(7) - G15FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G15FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G15FT(8) - (G15FT(8) - G15FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G15FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G15FT(9) - (G15FT(9) - G15FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G15FT(10)
            End If

        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' 16000 ft gives (16000 - 15000) / 5000 = 0.2.
            Altitude = (CruiseAlt - 15000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G15FT(0) + (G20FT(0) - G15FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 16000 ft, the corners are 1.7 and 2.2 (column 0) and 1.93 and
                ' 2.5 (column 1), with fraction 0.2.
                Value = Me.Interpolate(16, 2, GrossWeight, G15FT(0), G20FT(0), G15FT(1), G20FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G15FT(1) + (G20FT(1) - G15FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G15FT(1), G20FT(1), G15FT(2), G20FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G15FT(2) + (G20FT(2) - G15FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G15FT(2), G20FT(2), G15FT(3), G20FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G15FT(3) + (G20FT(3) - G15FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G15FT(3), G20FT(3), G15FT(4), G20FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 16000 ft: 2.65 + (3.3 - 2.65) * 0.2 = 2.78.
                Value = G15FT(4) + (G20FT(4) - G15FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G15FT(4), G20FT(4), G15FT(5), G20FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G15FT(5) + (G20FT(5) - G15FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G15FT(5), G20FT(5), G15FT(6), G20FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G15FT(6) + (G20FT(6) - G15FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G15FT(6), G20FT(6), G15FT(7), G20FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G15FT(7) + (G20FT(7) - G15FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G15FT(7), G20FT(7), G15FT(8), G20FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G15FT(8) + (G20FT(8) - G15FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G15FT(8), G20FT(8), G15FT(9), G20FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G15FT(9) + (G20FT(9) - G15FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G15FT(9), G20FT(9), G15FT(10), G20FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G15FT(10) + (G20FT(10) - G15FT(10)) * Altitude
            End If


        ElseIf CruiseAlt = 20000 Then     'VALUES OBTAINED AT 20000 FT
            ' Exactly 20000 ft reads only the 20000 ft row. For example, 16000 lb gives 2.2.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G20FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G20FT(0) - (G20FT(0) - G20FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G20FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G20FT(1) - (G20FT(1) - G20FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G20FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                ' 21000 lb: 2.75 - (2.75 - 3.03) * 0.5 = 2.89.
                Value = G20FT(2) - (G20FT(2) - G20FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G20FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G20FT(3) - (G20FT(3) - G20FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G20FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G20FT(4) - (G20FT(4) - G20FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G20FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G20FT(5) - (G20FT(5) - G20FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G20FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G20FT(6) - (G20FT(6) - G20FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G20FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G20FT(7) - (G20FT(7) - G20FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G20FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G20FT(8) - (G20FT(8) - G20FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G20FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G20FT(9) - (G20FT(9) - G20FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G20FT(10)
            End If

        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' 22500 ft gives 0.5 between the 20000 ft and 25000 ft rows.
            Altitude = (CruiseAlt - 20000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G20FT(0) + (G25FT(0) - G20FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 22500 ft, the corners are 2.2 and 2.75 (column 0) and 2.5 and
                ' 3.0 (column 1), with fraction 0.5.
                Value = Me.Interpolate(16, 2, GrossWeight, G20FT(0), G25FT(0), G20FT(1), G25FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G20FT(1) + (G25FT(1) - G20FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G20FT(1), G25FT(1), G20FT(2), G25FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G20FT(2) + (G25FT(2) - G20FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G20FT(2), G25FT(2), G20FT(3), G25FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G20FT(3) + (G25FT(3) - G20FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G20FT(3), G25FT(3), G20FT(4), G25FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 22500 ft: 3.3 + (3.9 - 3.3) * 0.5 = 3.6.
                Value = G20FT(4) + (G25FT(4) - G20FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G20FT(4), G25FT(4), G20FT(5), G25FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G20FT(5) + (G25FT(5) - G20FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G20FT(5), G25FT(5), G20FT(6), G25FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G20FT(6) + (G25FT(6) - G20FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G20FT(6), G25FT(6), G20FT(7), G25FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G20FT(7) + (G25FT(7) - G20FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G20FT(7), G25FT(7), G20FT(8), G25FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G20FT(8) + (G25FT(8) - G20FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G20FT(8), G25FT(8), G20FT(9), G25FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G20FT(9) + (G25FT(9) - G20FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G20FT(9), G25FT(9), G20FT(10), G25FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G20FT(10) + (G25FT(10) - G20FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 25000 Then     'VALUES OBTAINED AT 25000 FT
            ' Exactly 25000 ft reads only the 25000 ft row. For example, 16000 lb gives 2.75.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G25FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G25FT(0) - (G25FT(0) - G25FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G25FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G25FT(1) - (G25FT(1) - G25FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G25FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G25FT(2) - (G25FT(2) - G25FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G25FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G25FT(3) - (G25FT(3) - G25FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G25FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                ' 25000 lb at this altitude: 3.9 - (3.9 - 4.3) * 0.5 = 4.1.
                Value = G25FT(4) - (G25FT(4) - G25FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G25FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G25FT(5) - (G25FT(5) - G25FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G25FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G25FT(6) - (G25FT(6) - G25FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G25FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G25FT(7) - (G25FT(7) - G25FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G25FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G25FT(8) - (G25FT(8) - G25FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G25FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G25FT(9) - (G25FT(9) - G25FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G25FT(10)
            End If

        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' 27000 ft gives (27000 - 25000) / 5000 = 0.4.
            Altitude = (CruiseAlt - 25000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G25FT(0) + (G30FT(0) - G25FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 27000 ft, the corners are 2.75 and 3.25 (column 0) and 3.0 and
                ' 3.55 (column 1), with fraction 0.4.
                Value = Me.Interpolate(16, 2, GrossWeight, G25FT(0), G30FT(0), G25FT(1), G30FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G25FT(1) + (G30FT(1) - G25FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G25FT(1), G30FT(1), G25FT(2), G30FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G25FT(2) + (G30FT(2) - G25FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G25FT(2), G30FT(2), G25FT(3), G30FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G25FT(3) + (G30FT(3) - G25FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G25FT(3), G30FT(3), G25FT(4), G30FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 27000 ft: 3.9 + (4.68 - 3.9) * 0.4 = 4.212.
                Value = G25FT(4) + (G30FT(4) - G25FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G25FT(4), G30FT(4), G25FT(5), G30FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G25FT(5) + (G30FT(5) - G25FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G25FT(5), G30FT(5), G25FT(6), G30FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G25FT(6) + (G30FT(6) - G25FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G25FT(6), G30FT(6), G25FT(7), G30FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G25FT(7) + (G30FT(7) - G25FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G25FT(7), G30FT(7), G25FT(8), G30FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G25FT(8) + (G30FT(8) - G25FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G25FT(8), G30FT(8), G25FT(9), G30FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G25FT(9) + (G30FT(9) - G25FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G25FT(9), G30FT(9), G25FT(10), G30FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G25FT(10) + (G30FT(10) - G25FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 30000 Then     'VALUES OBTAINED AT 30000 FT
            ' Exactly 30000 ft reads only the 30000 ft row. For example, 16000 lb gives 3.25.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G30FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G30FT(0) - (G30FT(0) - G30FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G30FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G30FT(1) - (G30FT(1) - G30FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G30FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G30FT(2) - (G30FT(2) - G30FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G30FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G30FT(3) - (G30FT(3) - G30FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G30FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G30FT(4) - (G30FT(4) - G30FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G30FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                ' 27000 lb at 30000 ft: 5.1 - (5.1 - 5.6) * 0.5 = 5.35.
                Value = G30FT(5) - (G30FT(5) - G30FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G30FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G30FT(6) - (G30FT(6) - G30FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G30FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G30FT(7) - (G30FT(7) - G30FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G30FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G30FT(8) - (G30FT(8) - G30FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G30FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G30FT(9) - (G30FT(9) - G30FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G30FT(10)
            End If

        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' 33000 ft gives (33000 - 30000) / 5000 = 0.6.
            Altitude = (CruiseAlt - 30000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G30FT(0) + (G35FT(0) - G30FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 33000 ft, the corners are 3.25 and 3.7 (column 0) and 3.55 and 4
                ' (column 1), with fraction 0.6.
                Value = Me.Interpolate(16, 2, GrossWeight, G30FT(0), G35FT(0), G30FT(1), G35FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G30FT(1) + (G35FT(1) - G30FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G30FT(1), G35FT(1), G30FT(2), G35FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G30FT(2) + (G35FT(2) - G30FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G30FT(2), G35FT(2), G30FT(3), G35FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G30FT(3) + (G35FT(3) - G30FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G30FT(3), G35FT(3), G30FT(4), G35FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 33000 ft: 4.68 + (5.3 - 4.68) * 0.6 = 5.052.
                Value = G30FT(4) + (G35FT(4) - G30FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G30FT(4), G35FT(4), G30FT(5), G35FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G30FT(5) + (G35FT(5) - G30FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G30FT(5), G35FT(5), G30FT(6), G35FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G30FT(6) + (G35FT(6) - G30FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G30FT(6), G35FT(6), G30FT(7), G35FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G30FT(7) + (G35FT(7) - G30FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G30FT(7), G35FT(7), G30FT(8), G35FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G30FT(8) + (G35FT(8) - G30FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G30FT(8), G35FT(8), G30FT(9), G35FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G30FT(9) + (G35FT(9) - G30FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G30FT(9), G35FT(9), G30FT(10), G35FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G30FT(10) + (G35FT(10) - G30FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 35000 Then     'VALUES OBTAINED AT 35000 FT
            ' Exactly 35000 ft reads only the 35000 ft row. For example, 16000 lb gives 3.7.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G35FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G35FT(0) - (G35FT(0) - G35FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G35FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G35FT(1) - (G35FT(1) - G35FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G35FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G35FT(2) - (G35FT(2) - G35FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G35FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G35FT(3) - (G35FT(3) - G35FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G35FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G35FT(4) - (G35FT(4) - G35FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G35FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G35FT(5) - (G35FT(5) - G35FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G35FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G35FT(6) - (G35FT(6) - G35FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G35FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G35FT(7) - (G35FT(7) - G35FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G35FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G35FT(8) - (G35FT(8) - G35FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G35FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                ' 35000 lb at 35000 ft: 8.5 - (8.5 - 9.25) * 0.5 = 8.875.
                Value = G35FT(9) - (G35FT(9) - G35FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G35FT(10)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' 37500 ft gives 0.5 between the 35000 ft and 40000 ft rows. From this interval
            ' upward, the upper row contains the jumps to 13 at the heavy end.
            Altitude = (CruiseAlt - 35000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G35FT(0) + (G40FT(0) - G35FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 37500 ft, the corners are 3.7 and 4.1 (column 0) and 4 and 4.6
                ' (column 1), with fraction 0.5.
                Value = Me.Interpolate(16, 2, GrossWeight, G35FT(0), G40FT(0), G35FT(1), G40FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G35FT(1) + (G40FT(1) - G35FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G35FT(1), G40FT(1), G35FT(2), G40FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G35FT(2) + (G40FT(2) - G35FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G35FT(2), G40FT(2), G35FT(3), G40FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G35FT(3) + (G40FT(3) - G35FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G35FT(3), G40FT(3), G35FT(4), G40FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G35FT(4) + (G40FT(4) - G35FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G35FT(4), G40FT(4), G35FT(5), G40FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G35FT(5) + (G40FT(5) - G35FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G35FT(5), G40FT(5), G35FT(6), G40FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G35FT(6) + (G40FT(6) - G35FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G35FT(6), G40FT(6), G35FT(7), G40FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G35FT(7) + (G40FT(7) - G35FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G35FT(7), G40FT(7), G35FT(8), G40FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G35FT(8) + (G40FT(8) - G35FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G35FT(8), G40FT(8), G35FT(9), G40FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G35FT(9) + (G40FT(9) - G35FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Value = Me.Interpolate(34, 2, GrossWeight, G35FT(9), G40FT(9), G35FT(10), G40FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                ' 36000 lb at 37500 ft: 9.25 + (13 - 9.25) * 0.5 = 11.125.
                Value = G35FT(10) + (G40FT(10) - G35FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 40000 Then     'VALUES OBTAINED AT 40000 FT
            ' Exactly 40000 ft reads only the 40000 ft row. For example, 16000 lb gives 4.1.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G40FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G40FT(0) - (G40FT(0) - G40FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G40FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G40FT(1) - (G40FT(1) - G40FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G40FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G40FT(2) - (G40FT(2) - G40FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G40FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G40FT(3) - (G40FT(3) - G40FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G40FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G40FT(4) - (G40FT(4) - G40FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G40FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G40FT(5) - (G40FT(5) - G40FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G40FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G40FT(6) - (G40FT(6) - G40FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G40FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G40FT(7) - (G40FT(7) - G40FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G40FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G40FT(8) - (G40FT(8) - G40FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G40FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                ' 35000 lb: 11.3 - (11.3 - 13) * 0.5 = 12.15.
                Value = G40FT(9) - (G40FT(9) - G40FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G40FT(10)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' 42000 ft gives (42000 - 40000) / 5000 = 0.4.
            Altitude = (CruiseAlt - 40000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G40FT(0) + (G45FT(0) - G40FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 42000 ft, the corners are 4.1 and 4.55 (column 0) and 4.6 and
                ' 5.2 (column 1), with fraction 0.4.
                Value = Me.Interpolate(16, 2, GrossWeight, G40FT(0), G45FT(0), G40FT(1), G45FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G40FT(1) + (G45FT(1) - G40FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G40FT(1), G45FT(1), G40FT(2), G45FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G40FT(2) + (G45FT(2) - G40FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G40FT(2), G45FT(2), G40FT(3), G45FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G40FT(3) + (G45FT(3) - G40FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G40FT(3), G45FT(3), G40FT(4), G45FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 42000 ft: 6.2 + (7.75 - 6.2) * 0.4 = 6.82.
                Value = G40FT(4) + (G45FT(4) - G40FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G40FT(4), G45FT(4), G40FT(5), G45FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G40FT(5) + (G45FT(5) - G40FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G40FT(5), G45FT(5), G40FT(6), G45FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G40FT(6) + (G45FT(6) - G40FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G40FT(6), G45FT(6), G40FT(7), G45FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G40FT(7) + (G45FT(7) - G40FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G40FT(7), G45FT(7), G40FT(8), G45FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G40FT(8) + (G45FT(8) - G40FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G40FT(8), G45FT(8), G40FT(9), G45FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G40FT(9) + (G45FT(9) - G40FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ' For 35000 lb the corners are 11.3 and 13 (column 9) and 13 and 13 (column 10).
                ' Three of the four are already 13.
                Value = Me.Interpolate(34, 2, GrossWeight, G40FT(9), G45FT(9), G40FT(10), G45FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                ' Both rows hold 13 in this column, so 36000 lb gives 13 at any altitude in this
                ' interval.
                Value = G40FT(10) + (G45FT(10) - G40FT(10)) * Altitude
            End If


        ElseIf CruiseAlt = 45000 Then     'VALUES OBTAINED AT 45000 FT
            ' Exactly 45000 ft reads only the 45000 ft row. For example, 16000 lb gives 4.55.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G45FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G45FT(0) - (G45FT(0) - G45FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G45FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G45FT(1) - (G45FT(1) - G45FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G45FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G45FT(2) - (G45FT(2) - G45FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G45FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                Value = G45FT(3) - (G45FT(3) - G45FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G45FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                Value = G45FT(4) - (G45FT(4) - G45FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G45FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G45FT(5) - (G45FT(5) - G45FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G45FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                ' 29000 lb: 10.7 - (10.7 - 13) * 0.5 = 11.85.
                Value = G45FT(6) - (G45FT(6) - G45FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G45FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                ' From here both neighbouring entries are 13. The blend therefore yields 13 for
                ' 31000 lb and for every heavier odd weight on this row.
                Value = G45FT(7) - (G45FT(7) - G45FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G45FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G45FT(8) - (G45FT(8) - G45FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G45FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G45FT(9) - (G45FT(9) - G45FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G45FT(10)
            End If

        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' 47500 ft gives 0.5. This is the last interval, and altitudes from 50001 ft up fall
            ' through to the final Else.
            Altitude = (CruiseAlt - 45000) / 5000

            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G45FT(0) + (G50FT(0) - G45FT(0)) * Altitude
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For 17000 lb at 47500 ft, the corners are 4.55 and 5.25 (column 0) and 5.2 and
                ' 6.3 (column 1), with fraction 0.5.
                Value = Me.Interpolate(16, 2, GrossWeight, G45FT(0), G50FT(0), G45FT(1), G50FT(1), Altitude)

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G45FT(1) + (G50FT(1) - G45FT(1)) * Altitude
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Value = Me.Interpolate(18, 2, GrossWeight, G45FT(1), G50FT(1), G45FT(2), G50FT(2), Altitude)

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G45FT(2) + (G50FT(2) - G45FT(2)) * Altitude
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Value = Me.Interpolate(20, 2, GrossWeight, G45FT(2), G50FT(2), G45FT(3), G50FT(3), Altitude)

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G45FT(3) + (G50FT(3) - G45FT(3)) * Altitude
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Value = Me.Interpolate(22, 2, GrossWeight, G45FT(3), G50FT(3), G45FT(4), G50FT(4), Altitude)

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                ' 24000 lb at 47500 ft: 7.75 + (13 - 7.75) * 0.5 = 10.375.
                Value = G45FT(4) + (G50FT(4) - G45FT(4)) * Altitude
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Value = Me.Interpolate(24, 2, GrossWeight, G45FT(4), G50FT(4), G45FT(5), G50FT(5), Altitude)

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G45FT(5) + (G50FT(5) - G45FT(5)) * Altitude
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Value = Me.Interpolate(26, 2, GrossWeight, G45FT(5), G50FT(5), G45FT(6), G50FT(6), Altitude)

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G45FT(6) + (G50FT(6) - G45FT(6)) * Altitude
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Value = Me.Interpolate(28, 2, GrossWeight, G45FT(6), G50FT(6), G45FT(7), G50FT(7), Altitude)

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G45FT(7) + (G50FT(7) - G45FT(7)) * Altitude
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Value = Me.Interpolate(30, 2, GrossWeight, G45FT(7), G50FT(7), G45FT(8), G50FT(8), Altitude)

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G45FT(8) + (G50FT(8) - G45FT(8)) * Altitude
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Value = Me.Interpolate(32, 2, GrossWeight, G45FT(8), G50FT(8), G45FT(9), G50FT(9), Altitude)

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G45FT(9) + (G50FT(9) - G45FT(9)) * Altitude
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ' For 35000 lb all four corners passed are 13.
                Value = Me.Interpolate(34, 2, GrossWeight, G45FT(9), G50FT(9), G45FT(10), G50FT(10), Altitude)

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G45FT(10) + (G50FT(10) - G45FT(10)) * Altitude
            End If

        ElseIf CruiseAlt = 50000 Then     'VALUES OBTAINED AT 50000 FT
            ' Exactly 50000 ft reads only the top row. For example, 16000 lb gives 5.25.
            If GrossWeight = 16 Then           'VALUES FOR GROSS WEIGHT = 16000
                Value = G50FT(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Altitude = (GrossWeight - 16) / 2
                Value = G50FT(0) - (G50FT(0) - G50FT(1)) * Altitude

            ElseIf GrossWeight = 18 Then       'VALUES FOR GROSS WEIGHT = 18000
                Value = G50FT(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Altitude = (GrossWeight - 18) / 2
                Value = G50FT(1) - (G50FT(1) - G50FT(2)) * Altitude

            ElseIf GrossWeight = 20 Then       'VALUES FOR GROSS WEIGHT = 20000
                Value = G50FT(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Altitude = (GrossWeight - 20) / 2
                Value = G50FT(2) - (G50FT(2) - G50FT(3)) * Altitude

            ElseIf GrossWeight = 22 Then       'VALUES FOR GROSS WEIGHT = 22000
                Value = G50FT(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Altitude = (GrossWeight - 22) / 2
                ' 23000 lb: 9.8 - (9.8 - 13) * 0.5 = 11.4.
                Value = G50FT(3) - (G50FT(3) - G50FT(4)) * Altitude

            ElseIf GrossWeight = 24 Then       'VALUES FOR GROSS WEIGHT = 24000
                Value = G50FT(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Altitude = (GrossWeight - 24) / 2
                ' From column 4 onward this row holds 13, so 25000 lb and every heavier weight
                ' give 13.
                Value = G50FT(4) - (G50FT(4) - G50FT(5)) * Altitude

            ElseIf GrossWeight = 26 Then       'VALUES FOR GROSS WEIGHT = 26000
                Value = G50FT(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Altitude = (GrossWeight - 26) / 2
                Value = G50FT(5) - (G50FT(5) - G50FT(6)) * Altitude

            ElseIf GrossWeight = 28 Then       'VALUES FOR GROSS WEIGHT = 28000
                Value = G50FT(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Altitude = (GrossWeight - 28) / 2
                Value = G50FT(6) - (G50FT(6) - G50FT(7)) * Altitude

            ElseIf GrossWeight = 30 Then       'VALUES FOR GROSS WEIGHT = 30000
                Value = G50FT(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Altitude = (GrossWeight - 30) / 2
                Value = G50FT(7) - (G50FT(7) - G50FT(8)) * Altitude

            ElseIf GrossWeight = 32 Then       'VALUES FOR GROSS WEIGHT = 32000
                Value = G50FT(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Altitude = (GrossWeight - 32) / 2
                Value = G50FT(8) - (G50FT(8) - G50FT(9)) * Altitude

            ElseIf GrossWeight = 34 Then       'VALUES FOR GROSS WEIGHT = 34000
                Value = G50FT(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Altitude = (GrossWeight - 34) / 2
                Value = G50FT(9) - (G50FT(9) - G50FT(10)) * Altitude

            ElseIf GrossWeight = 36 Then       'VALUES FOR GROSS WEIGHT = 36000
                Value = G50FT(10)
            End If

        Else
            ' Reached for a negative CruiseAlt or one above 50000. The weight is ignored and 0 is
            ' returned, the same value as at sea level or for an off-grid weight.
            Value = 0
        End If

        ' Value is a single grid entry, an inline blend of two entries, the result of Interpolate,
        ' or the 0 left over from initialisation when no branch matched.
        Return Value
    End Function

End Class
